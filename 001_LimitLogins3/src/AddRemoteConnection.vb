Public Class AddRemoteConnection

    ''' <summary>
    ''' FileOk fires when the dialog is confirmed, so the path is copied here as well as after
    ''' ShowDialog returns OK in BrowseBtn_Click.
    ''' </summary>
    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles LoadRemoteConnection.FileOk
        RemoteConnectLocationData.Text = LoadRemoteConnection.FileName
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

    Private Sub BrowseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BrowseBtn.Click
        ' A cancelled dialog keeps the typed path.
        If LoadRemoteConnection.ShowDialog() = DialogResult.OK Then RemoteConnectLocationData.Text = LoadRemoteConnection.FileName
    End Sub

    Private Sub RemoteConnectLocationData_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoteConnectLocationData.TextChanged
        ' Enter presses OK only while a path is typed; otherwise it presses Cancel.
        If Not RemoteConnectLocationData.Text = "" Then
            Me.AcceptButton = Me.OKBtn
        Else
            Me.AcceptButton = Me.CancelBtn
        End If
    End Sub
    Private Sub OKBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click
        ' An empty path closes without saving, leaving any stored value unchanged.
        If Not RemoteConnectLocationData.Text = "" Then
            ' The stored value is encrypted, so whatever reads RemoteConnection must decrypt it
            ' with the same key string.
            SaveSetting("Settings", "Preferences", "RemoteConnection", Crypto.Encrypt(RemoteConnectLocationData.Text, "<encryption-key>"))
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub
    Private Sub AddRemoteConnection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without Language.ini the designer captions stay unchanged.
        If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") Then
            Dim myFile As Object
            myFile = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")

            Dim strLine As String
            Dim i As Integer
            strLine = myFile.ReadLine()
            Do While Not strLine Is Nothing
                i += 1

                If i = 251 Then Me.Text = strLine
                If i = 252 Then Me.LocationLbl.Text = strLine
                If i = 253 Then Me.BrowseBtn.Text = strLine
                If i = 254 Then Me.OKBtn.Text = strLine
                If i = 255 Then Me.CancelBtn.Text = strLine

                strLine = myFile.ReadLine()
            Loop
            myFile.Close()
        End If

    End Sub
End Class
