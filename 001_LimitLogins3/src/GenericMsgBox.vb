Public Class GenericMsgBox

    Private Sub OKBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Captions are taken from Language.ini by line position, counted from 1, so adding or removing
    ''' a line in that file shifts them. Without the file the designer text stays, and read errors
    ''' are ignored.
    ''' </summary>
    Private Sub GenericMsgBox_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Dim intCount As Integer
            Dim objReader As Object
            Dim strLine As String
            If System.IO.File.Exists(My.Application.Info.DirectoryPath & "\Language.ini") Then
                objReader = New System.IO.StreamReader(My.Application.Info.DirectoryPath & "\Language.ini")

                strLine = objReader.ReadLine()
                Do Until strLine Is Nothing
                    intCount = intCount + 1

                    If intCount = 241 Then OKBtn.Text = strLine  'OK Button Text

                    strLine = objReader.ReadLine()
                Loop

                objReader.Close()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
