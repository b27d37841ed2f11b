''' <summary>
''' A form for building and saving a list of rows, each naming a domain, a group and a permission.
''' On load it sets up three list columns and takes the domain from the main form's DomainsCombo. It
''' then fills the group choices for that domain, loads the saved rows through FileFolderInOut and
''' swaps in translated captions from Language.ini. Adding or removing a row enables ApplyBtn, and
''' that enabled state marks unsaved changes. Apply writes the file at once, while Save writes only
''' when that flag is set and then closes the form.
''' </summary>
Public Class RestrictUsers

    ''' <summary>
    ''' Every step runs inside one Try with an empty Catch, so a failure part way through leaves the
    ''' later steps undone. For example, the saved rows or the translated captions would then be
    ''' missing.
    ''' </summary>
    Private Sub RestrictUsers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim iStr As String

            With AssignedRightsLst
                ' The Details view is needed for the columns and their subitems to appear at all.
                .View = View.Details

                .Columns.Add("Domain", 150, HorizontalAlignment.Left)
                .Columns(0).Tag = "Domain"

                .Columns.Add("Group")
                .Columns(1).Tag = "Group"

                .Columns.Add("Permission")
                .Columns(2).Tag = "Permission"

                Dim x As Object = New ColumnHeader
                For Each x In .Columns
                    ' A width of -2 sizes each column to fit the larger of its header and its
                    ' contents.
                    x.Width = -2
                Next
            End With

            DomainData.Text = Form1.DomainsCombo.Text
            ' If RightsCmbo has no items, Items(0) throws and the rest of the load is skipped.
            RightsCmbo.Text = RightsCmbo.Items(0)
            AddGroupsToRestrictedUsers(DomainData.Text)
            ' With no group found (the domain not reached), the saved restrictions still load.
            If GroupCmbo.Items.Count > 0 Then GroupCmbo.Text = GroupCmbo.Items(0)

            FileFolderInOut.LoadGroupRestrictionsIntoList()

            'start translate language
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") = True Then
                Dim count As Integer
                count = 0
                Dim reader
                reader = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")
                iStr = reader.ReadLine
                Do While iStr IsNot Nothing
                    count = count + 1

                    If count = 294 Then
                        Me.Text = iStr
                    End If
                    If count = 295 Then
                        ExplainLbl.Text = iStr
                    End If
                    If count = 296 Then
                        DomainLbl.Text = iStr
                    End If
                    If count = 297 Then
                        GroupLbl.Text = iStr
                    End If
                    If count = 298 Then
                        RightsLbl.Text = iStr
                    End If
                    If count = 299 Then
                        AssignedRightsLbl.Text = iStr
                    End If
                    If count = 305 Then
                        AddBtn.Text = iStr
                    End If
                    If count = 306 Then
                        RemoveBtn.Text = iStr
                    End If
                    If count = 307 Then
                        SaveBtn.Text = iStr
                    End If
                    If count = 308 Then
                        CancelBtn.Text = iStr
                    End If
                    If count = 309 Then
                        ApplyBtn.Text = iStr
                    End If
                    If count = 310 Then
                        AssignedRightsLst.Columns(0).Text = iStr
                    End If
                    If count = 311 Then
                        AssignedRightsLst.Columns(1).Text = iStr
                    End If
                    If count = 312 Then
                        AssignedRightsLst.Columns(2).Text = iStr
                    End If

                    iStr = reader.ReadLine()
                Loop

                reader.Close()
            End If
            'end translate language
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Refills the group choices for whatever domain is currently typed, showing a wait cursor
    ''' meanwhile.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Cursor = Cursors.WaitCursor
        AddGroupsToRestrictedUsers(DomainData.Text)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Appends a row built from the current three inputs. There is no duplicate check, so adding
    ''' the same combination twice gives two rows. Add is then disabled until an input changes,
    ''' which stops accidental repeats.
    ''' </summary>
    Private Sub AddBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddBtn.Click

        Try
            AcceptButton = ApplyBtn

            Dim lv As New System.Windows.Forms.ListViewItem(DomainData.Text)

            lv.SubItems.Add(GroupCmbo.Text)
            lv.SubItems.Add(RightsCmbo.Text)

            'add to listview to show what is added                
            AssignedRightsLst.Items.Add(lv)

            Dim x As Object = New ColumnHeader
            For Each x In AssignedRightsLst.Columns
                x.Width = -2
            Next

            AddBtn.Enabled = False
            ' Enabling Apply is the flag that Save checks before writing.
            ApplyBtn.Enabled = True

            AcceptButton = ApplyBtn
        Catch ex As Exception

        End Try

    End Sub

    Private Sub DomainData_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DomainData.TextChanged
        ' Any edit to an input makes a new row possible again.
        AddBtn.Enabled = True
    End Sub

    Private Sub GroupCmbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupCmbo.SelectedIndexChanged
        AddBtn.Enabled = True
    End Sub

    Private Sub RightsCmbo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RightsCmbo.SelectedIndexChanged
        AddBtn.Enabled = True
    End Sub

    ''' <summary>
    ''' Enables Apply even when nothing was selected, so Save will then rewrite the file.
    ''' </summary>
    Private Sub RemoveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveBtn.Click

        Try
            Dim lv

            For Each lv In AssignedRightsLst.SelectedItems
                AssignedRightsLst.Items.Remove(lv)
            Next
            AddBtn.Enabled = True
            ApplyBtn.Enabled = True
            AcceptButton = ApplyBtn
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        ' Closes without writing, so rows changed since the last Apply are lost.
        Me.Close()
    End Sub

    ''' <summary>
    ''' When Apply is disabled, nothing has changed since the last write, so Save only closes the
    ''' form.
    ''' </summary>
    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        'save the file after wards
        If ApplyBtn.Enabled = True Then
            FileFolderInOut.WriteGroupRestrictionsFile()
        End If

        Me.Close()
    End Sub

    Private Sub ApplyBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApplyBtn.Click
        FileFolderInOut.WriteGroupRestrictionsFile()
        ' Clearing the flag prevents Save from writing the same data twice, and the Enter key now
        ' triggers Save.
        ApplyBtn.Enabled = False
        AcceptButton = SaveBtn
    End Sub

    Private Sub TestBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(IsCurrentUserRestricted())
    End Sub

End Class
