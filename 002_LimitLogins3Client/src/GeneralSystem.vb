Module GeneralSystem

    Public Function GenRandomNumber(ByVal intLow As Integer, ByVal intHigh As Integer) As Integer
        Dim rndNumber As New Random()
        Return rndNumber.Next(intLow, intHigh + 1)
    End Function

    ''' <summary>
    ''' Milliseconds between two steps of RemoteConnectProgress (100 steps), so the bar fills
    ''' once in intInterval seconds. Never below 1.
    ''' </summary>
    Public Function ScrollBarStep(ByVal intInterval As Integer) As Integer
        ScrollBarStep = CInt(intInterval * 1000 / MainFrm.RemoteConnectProgress.Maximum)
        If ScrollBarStep < 1 Then ScrollBarStep = 1
    End Function

    ''' <summary>
    ''' The time as the console saves a schedule, e.g. 13 and 5 give "1:05 PM".
    ''' </summary>
    Public Function TimeAmPm(ByVal intHour As Integer, ByVal intMinute As Integer) As String
        Return New DateTime(2000, 1, 1, intHour, intMinute, 0).ToString("h:mm tt", CultureInfo.InvariantCulture)
    End Function

    Public Function GetOSVersion() As String
        Return Environment.OSVersion.VersionString
    End Function

    ' Free and total space of a drive, in MB.
    Public Function GetFreeSpace(ByVal strDrive As String) As Long
        Return GetDrive(strDrive).AvailableFreeSpace \ 1048576
    End Function

    Public Function GetTotalSpace(ByVal strDrive As String) As Long
        Return GetDrive(strDrive).TotalSize \ 1048576
    End Function

    ' Where the file system has one root and no drive letters (Mono on Linux), the root's drive.
    Private Function GetDrive(ByVal strDrive As String) As DriveInfo
        For Each drvInfo As DriveInfo In DriveInfo.GetDrives()
            If String.Compare(drvInfo.Name, strDrive, True) = 0 Then Return drvInfo
        Next
        Return New DriveInfo(Path.GetPathRoot(Path.GetTempPath()))
    End Function

    Public Function GetSerialNumber() As String
        GetSerialNumber = ""
        Try
            For Each mo As ManagementObject In New ManagementObjectSearcher("SELECT SerialNumber FROM Win32_OperatingSystem").Get()
                GetSerialNumber = mo("SerialNumber")
            Next
        Catch ex As Exception
            ' No WMI on this runtime (Mono): the serial stays empty.
        End Try
    End Function

    Public Function isAdministrator() As Boolean
        Return New WindowsPrincipal(WindowsIdentity.GetCurrent()).IsInRole(WindowsBuiltInRole.Administrator)
    End Function

    ' Installed memory in MB.
    Public Function GetRam() As Long
        Return CLng(My.Computer.Info.TotalPhysicalMemory \ 1048576UL)
    End Function

    ''' <summary>
    ''' Removes the later rows of a ListView whose user or group name (column 2) an earlier row
    ''' already holds.
    ''' </summary>
    Public Function RemoveDuplicatesFromListBox(ByVal lstView As ListView)
        Dim intI As Integer
        Dim intJ As Integer
        For intI = lstView.Items.Count - 1 To 1 Step -1
            For intJ = 0 To intI - 1
                If lstView.Items(intJ).SubItems(1).Text = lstView.Items(intI).SubItems(1).Text Then
                    lstView.Items.RemoveAt(intI)
                    Exit For
                End If
            Next
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Carries out the policy's action when too many logins are found at startup.
    ''' </summary>
    Public Function StartupEnforcement()
        Return OtherEnforcement(MainFrm.str4LLEnforcement)
    End Function

    ''' <summary>
    ''' The one place where the client asks Windows for a workstation action, by the command
    ''' that does it.
    ''' </summary>
    Public Function OtherEnforcement(ByVal strEnforcement As String)
        Dim strCommand As String = "shutdown.exe"
        Dim strArguments As String
        Select Case strEnforcement
            Case "LogOff" : strArguments = "/l"
            Case "Force LogOff" : strArguments = "/l /f"
            Case "Reboot" : strArguments = "/r /t 0"
            Case "Force Reboot" : strArguments = "/r /f /t 0"
            Case "PowerOff" : strArguments = "/s /t 0"
            Case "Force PowerOff" : strArguments = "/s /f /t 0"
            Case "Force Hibernate" : strArguments = "/h"
            Case "Force Suspend" : strCommand = "rundll32.exe" : strArguments = "powrprof.dll,SetSuspendState 0,1,0"
            Case "Force Lock" : strCommand = "rundll32.exe" : strArguments = "user32.dll,LockWorkStation"
            Case Else : Return Nothing
        End Select
        Try
            Dim psiCommand As New ProcessStartInfo(strCommand, strArguments)
            psiCommand.UseShellExecute = False
            Process.Start(psiCommand)
        Catch ex As Exception
            WriteErrorLog("Error - Line(" & Err.Erl & ") - Err#(" & Err.Number & ") - " & ex.StackTrace & " - (" & Err.Description & ")")
        End Try
        Return Nothing
    End Function

End Module
