Imports System.IO

Public Class ChangeLanguageFrm

    Private Sub ChangeBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeBtn.Click
        Me.Cursor = Cursors.WaitCursor
        ' ChangeLanguage refills the filter lists, so their choices are kept from before it.
        Dim showAllGrp As Object = Form1.GroupsFilterCmbo.SelectedIndex
        Dim showAll As Object = Form1.UsersFilterCmbo.SelectedIndex
        ChangeLanguage(LanguageBox.Text) ' language thrown to Sub to save to disk so we can load later
        ' This English caption is the fallback; if Language.ini has a 198th line, the loop below
        ' overwrites it.
        CancelBtn.Text = "Clo&se"
        If File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") Then
            Dim LanOPEN As Object = New StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")
            Dim LanREAD As String = LanOPEN.ReadLine
            Dim line As Integer = 0
            While Not LanREAD Is Nothing
                line = line + 1
                If line = 195 Then Me.Text = LanREAD
                If line = 196 Then ChooseYourLanguageLbl.Text = LanREAD
                If line = 197 Then ChangeBtn.Text = LanREAD
                If line = 198 Then CancelBtn.Text = LanREAD
                LanREAD = LanOPEN.ReadLine()
            End While
            LanOPEN.Close()

            ' The group filter is rebuilt from Form1's translated strings, but the fourth entry
            ' stays in English.
            Form1.GroupsFilterCmbo.Items.Clear()
            Form1.GroupsFilterCmbo.Items.Add(Form1.langShowAll)
            Form1.GroupsFilterCmbo.Items.Add(Form1.langShowOnlyEnabled)
            Form1.GroupsFilterCmbo.Items.Add(Form1.langShowOnlyDisabled)
            Form1.GroupsFilterCmbo.Items.Add("Show Only Cached Groups")
            ' SelectedIndex is -1 when nothing was selected. Clamping it to 0 keeps
            ' Items(showAllGrp) in range. For example, -1 becomes 0, which selects the show-all
            ' text.
            If showAllGrp < 0 Then
                showAllGrp = 0
            End If
            Form1.GroupsFilterCmbo.Text = Form1.GroupsFilterCmbo.Items(showAllGrp)


            Form1.UsersFilterCmbo.Items.Clear()
            Form1.UsersFilterCmbo.Items.Add(Form1.langShowAll)
            Form1.UsersFilterCmbo.Items.Add(Form1.langShowOnlyEnabled)
            Form1.UsersFilterCmbo.Items.Add(Form1.langShowOnlyDisabled)
            Form1.UsersFilterCmbo.Items.Add("Show Only Cached Users")
            ' Same clamp as for groups, so an unselected user filter falls back to the first
            ' entry.
            If showAll < 0 Then
                showAll = 0
            End If
            Form1.UsersFilterCmbo.Text = Form1.UsersFilterCmbo.Items(showAll)

        Else
            ' With no Language.ini, the language box shows English.
            LanguageBox.Text = "English"
        End If
        ' This runs on both branches, so a filter left without a selection gets its first entry.
        If Form1.GroupsFilterCmbo.SelectedIndex < 0 Then
            Form1.GroupsFilterCmbo.SelectedItem = Form1.GroupsFilterCmbo.Items(0)
        End If
        If Form1.UsersFilterCmbo.SelectedIndex < 0 Then
            Form1.UsersFilterCmbo.SelectedItem = Form1.UsersFilterCmbo.Items(0)
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ChangeLanguageFrm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            If Directory.Exists((My.Application.Info.DirectoryPath & "\Languages\")) Then
                Dim filteredFiles As String() = Directory.GetFiles(My.Application.Info.DirectoryPath & "\Languages\", "*.ini")
                For Each langFile As String In filteredFiles
                    If langFile <> "" Then
                        ' GetFileName drops the folder, so ...\Languages\French.ini gives
                        ' French.ini, which is then passed to Strip along with ".ini".
                        langFile = Path.GetFileName(langFile)
                        langFile = Strip(langFile, ".ini")
                        LanguageBox.Items.Add(langFile)
                    End If
                Next
            End If
            If File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") Then
                Dim LanOPEN As Object = New StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")
                ' The first line holds the language name shown in LanguageBox.
                Dim LanREAD As String = LanOPEN.ReadLine 'LANGUAGE NAME
                Dim line As Integer = 0
                While Not LanREAD Is Nothing
                    line = line + 1
                    If line = 1 Then LanguageBox.Text = LanREAD
                    LanREAD = LanOPEN.ReadLine()
                End While
                LanOPEN.Close()
            Else
            End If

            If File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") Then
                Dim LanOPEN As Object = New StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")
                Dim LanREAD As String = LanOPEN.ReadLine
                Dim line As Integer = 0
                While Not LanREAD Is Nothing
                    line = line + 1
                    If line = 195 Then Me.Text = LanREAD
                    If line = 196 Then ChooseYourLanguageLbl.Text = LanREAD
                    If line = 197 Then ChangeBtn.Text = LanREAD
                    If line = 198 Then CancelBtn.Text = LanREAD
                    LanREAD = LanOPEN.ReadLine()
                End While
                LanOPEN.Close()
            End If

        Catch ex As Exception
            ' Any failure while loading is written through WriteErrorLog and not shown, so the
            ' form still opens with whatever it had filled in so far.
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        Finally
        End Try
    End Sub

    Private Sub CancelBtn_Click(sender As Object, e As EventArgs) Handles CancelBtn.Click
        Close()
    End Sub
End Class
