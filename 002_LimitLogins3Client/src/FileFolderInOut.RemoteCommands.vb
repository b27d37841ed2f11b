Partial Module FileFolderInOut

    ''' <summary>
    ''' Carries out the command queued for this computer, then reads its message. A command is a
    ''' remote row (TypeOfRemote RemoteEnforcement or RemoteExecute; RemoteFile the order or file;
    ''' RunAsAdmin, AdminUser, AdminPass and AdminDomain the run-as account) or the share's
    ''' Data\Remote\computer.rmt beside its .one marker, one value a line encrypted with the .rmt
    ''' key: marker, "Remote Enforcement" or "Remote Execute", the order or file, run-as flag,
    ''' user, password, domain. The password is encrypted with the .rmt key in both.
    ''' </summary>
    Public Function RemoteExeFile()
        Dim strType As String = ""
        Dim strOrder As String = ""
        Dim strRunAs As String = ""
        Dim strUser As String = ""
        Dim strPass As String = ""
        Dim strDomain As String = ""
        Const RmtKey As String = "jarkj;8923#$98234skdbfamjknh"

        Try
            If MainFrm.str43EnableRemoteCmds = True Then
                If MySQL.CheckIfDB = True Then
                    Dim mConnection As New MySqlConnection(MySQL.LoadDBSettings)
                    Try
                        Dim mComm As New MySqlCommand("SELECT TypeOfRemote, RemoteFile, RunAsAdmin, AdminUser, AdminPass, AdminDomain FROM remote WHERE ComputerName=@ComputerName AND DomainName=@DomainName AND TypeOfRemote IN ('RemoteEnforcement','RemoteExecute')", mConnection)
                        mComm.Parameters.AddWithValue("@ComputerName", MainFrm.ComputerNameData.Text)
                        mComm.Parameters.AddWithValue("@DomainName", MainFrm.str1DomainName)
                        mConnection.Open()
                        Dim mRead As MySqlDataReader = mComm.ExecuteReader
                        While mRead.Read
                            strType = mRead.GetString(0) : strOrder = mRead.GetString(1) : strRunAs = mRead.GetString(2)
                            strUser = mRead.GetString(3) : strPass = Crypto.Decrypt(mRead.GetString(4), RmtKey) : strDomain = mRead.GetString(5)
                        End While
                        mRead.Close()
                        mComm = New MySqlCommand("DELETE FROM remote WHERE ComputerName=@ComputerName AND DomainName=@DomainName AND TypeOfRemote IN ('RemoteEnforcement','RemoteExecute')", mConnection)
                        mComm.Parameters.AddWithValue("@ComputerName", MainFrm.ComputerNameData.Text)
                        mComm.Parameters.AddWithValue("@DomainName", MainFrm.str1DomainName)
                        mComm.ExecuteNonQuery()
                    Finally
                        If mConnection.State <> ConnectionState.Closed Then mConnection.Close()
                    End Try
                ElseIf File.Exists(MainFrm.ServerShareData.Text & "\Data\Remote\" & MainFrm.ComputerNameData.Text & ".one") And File.Exists(MainFrm.ServerShareData.Text & "\Data\Remote\" & MainFrm.ComputerNameData.Text & ".rmt") Then
                    Dim strLines() As String = File.ReadAllLines(MainFrm.ServerShareData.Text & "\Data\Remote\" & MainFrm.ComputerNameData.Text & ".rmt")
                    File.Delete(MainFrm.ServerShareData.Text & "\Data\Remote\" & MainFrm.ComputerNameData.Text & ".rmt")
                    File.Delete(MainFrm.ServerShareData.Text & "\Data\Remote\" & MainFrm.ComputerNameData.Text & ".one")
                    ReDim Preserve strLines(6)
                    If Crypto.Decrypt(strLines(0), RmtKey) = "M329J20218KWOIDJFEIWTL" Then
                        strType = Replace(Crypto.Decrypt(strLines(1), RmtKey), " ", "")
                        strOrder = Crypto.Decrypt(strLines(2), RmtKey)
                        strRunAs = Crypto.Decrypt(strLines(3), RmtKey)
                        strUser = Crypto.Decrypt(strLines(4), RmtKey)
                        strPass = Crypto.Decrypt(strLines(5), RmtKey)
                        strDomain = Crypto.Decrypt(strLines(6), RmtKey)
                        ' The share holds the order as sent; the remote table holds it as the
                        ' database writers store it, "Force " in front of all but Unload.
                        If strType = "RemoteEnforcement" And strOrder <> "Unload" And Not strOrder.StartsWith("Force ") Then strOrder = "Force " & strOrder
                    End If
                End If
            End If

            If strType = "RemoteEnforcement" Then
                If strOrder = "Unload" Then
                    ' Application.Exit closes MainFrm with a reason other than the user's, so its
                    ' closing removes this login and mails the logout.
                    Application.Exit()
                    Return Nothing
                End If
                ' A logout is in progress, so the reload timer stops adding this login back,
                ' except while hibernation has started.
                If MainFrm.HibernationStarted = False Then
                    MainFrm.LoggingOut = True
                End If
                Enforcement.SpecialEnforcementLbl.Text = strOrder
                Enforcement.Show()
            ElseIf strType = "RemoteExecute" Then
                Dim psiFile As New ProcessStartInfo(strOrder)
                If strRunAs = "True" Then
                    psiFile.UseShellExecute = False
                    psiFile.UserName = strUser
                    psiFile.Domain = strDomain
                    psiFile.Password = New SecureString()
                    For Each chrPass As Char In If(strPass, "")
                        psiFile.Password.AppendChar(chrPass)
                    Next
                End If
                Process.Start(psiFile)
            End If
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try

        RemoteMessage()
        Return Nothing
    End Function

End Module
