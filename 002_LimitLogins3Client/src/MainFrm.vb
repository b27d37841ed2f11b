' Holds the state of a Windows Forms form as a partial class: a long run of public fields for
' settings and flags, a few private counters, the designer constructor and a Dispose override. The
' fields carry no logic or checks of their own, so any code in this class, or any code holding a
' reference to the form, can read and overwrite them directly. The constructor sets up the
' designer components, and Dispose releases them and then the base form.
Imports System.Security
Imports System.Security.Permissions
Imports Microsoft.Win32
Imports System.DirectoryServices
Imports System.Threading
Imports System.Threading.Thread
Imports System.Net.Sockets
Imports System.Security.Cryptography
Imports System.Net.Mail
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public fields rather than properties, so writes take effect at once with no validation or
    ''' change notification.
    ''' </summary>
    Public str1DomainName As String
    ''' <summary>
    ''' Declared with no As clause, so this is typed Object and takes values of any type; the same
    ''' holds for the other untyped fields below.
    ''' </summary>
    Public str2LimitOfLogins
    Public str3WarningTime As Integer
    Public str4LLEnforcement As String
    Public str5EnableSound As Boolean
    Public str6WaveFileName As String
    Public str7LoopSound As Boolean
    Public str8TimeResEnabled As Boolean
    Public str9AmountOfTime As Integer
    Public str10SecMinHr As String
    Public str11TimeRestriction As String
    Public str12SchEnforce As Boolean
    Public str13SpecificTime As String
    Public str14Sunday As Boolean
    Public str15Monday As Boolean
    Public str16Tuesday As Boolean
    Public str17Wednesday As Boolean
    Public str18Thursday As Boolean
    Public str19Friday As Boolean
    Public str20Saturday As Boolean
    Public str21SchEnfEnforcement As String
    Public str22DisableClientIcon As Boolean
    Public str23ClearConnections As Boolean
    Public str24ViewADInfo As Boolean
    Public str25SendLogOff As Boolean
    Public str26SendShutdown As Boolean
    ''' <summary>
    ''' A Date field left unassigned holds Date.MinValue, so code comparing against it sees the
    ''' earliest possible date until a value is stored.
    ''' </summary>
    Public str27SendRestart As Boolean
    Public str28LockOutScreen As Boolean
    Public str29EmailServer As String
    Public str30EmailTo As String
    Public str31EmailFrom As String
    Public str32EmailName As String
    Public str33SEmailLogin As Boolean
    Public str34SEmailLogOut As Boolean
    Public str35SEmailExceeded As Boolean
    Public str36SEmailTimeRestriction As Boolean
    Public str37SEmailSpecificTime As Boolean
    Public str38CancelPassword
    Public str39ServerSharePath As String
    Public str40DateOfExpire1
    Public str41DateOfExpire As Date
    Public str42DateOfExpire3
    Public str43EnableRemoteCmds As Boolean
    Public str44RemoteConnectionInterval As Integer
    Public str45AutomaticRemoteInterval As Boolean
    Public str51ScheduleHour As String
    Public str52ScheduleMinute As String
    Public str53ScheduleAmPm As String
    Public str55TimeEnableSoundChk As Boolean
    Public str56TimeEnableSoundCmbo As String
    Public str57TimeLoopChk As Boolean
    Public str58SchEnableSoundChk As Boolean
    Public str59SchEnableSoundCmbo As String
    Public str60SchLoopChk As Boolean
    Public str61MessageEnableSoundChk As Boolean
    Public str62MessageEnableSoundCmbo As String
    Public str63MessageLoopChk As Boolean
    Public str64ReloadClientSettings As Boolean
    Public str65MessageEnabled As Boolean
    Public str66ReloadSettingsInterval As Integer
    Public str67ClientLanguage As String
    Public str68Password As String
    Public str69WANEnabled As Boolean
    Public str70SuspendRemoveConnection As Boolean
    Public str71AfterClientAwakesEnforce As Boolean
    Public str73RemoteSuspendEnabled As Boolean
    ''' <summary>
    ''' Explicit False matches the Boolean default, so these initializers change nothing at runtime.
    ''' </summary>
    Public str74SyncReloads As Boolean = False
    ''' <summary>
    ''' Private Integer counters start at 0 and can be changed only from inside this class.
    ''' </summary>
    Private TimeRestrictionCount As Integer
    Private strTimeRestrictionTime As Integer
    Public str75PoolConnection As Boolean = False
    Public varDatabaseName As String
    Public varNetworkAddress As String
    Public varUserName As String
    Public varPassword As String
    ''' <summary>
    ''' Object fields holding boxed Integers, for example 3306 here; arithmetic on them is resolved
    ''' late at runtime.
    ''' </summary>
    Public varPort = 3306
    Public varMinPoolSize = 0
    Public varConnectionTimeout = 20
    Public dbSettingsHaveBeenSet As Boolean = False
    Public FirstLoginTime As Date
    Public LoggingOut As Boolean = False
    Public HibernationStarted As Boolean = False
    Public RandomNumber
    Public RemoteExeConnectRate As Integer
    Public ReloadSettingsConnectRate As Integer
    Private RemoteCommandsTimerCount As Integer
    Private columnheader As ColumnHeader
    Private listviewitem As ListViewItem
    Private DelayEmailCount As Integer = 0

    Public EmailServer As String
    Public EmailSender As String
    Public EmailRecipient As String
    Public SendEmailAuthenticated As String
    Public EmailUserName As String
    Public EmailPassword As String

    Public BalloonTipStop As Boolean = False

    Private ReadClientFileTmrCount As Integer = 0

    ''' <summary>
    ''' Untyped, so False is stored as a boxed Boolean inside an Object.
    ''' </summary>
    Public FinishedLoading = False
    Public TermServRead = False

    ''' <summary>
    ''' InitializeComponent runs first, so the designer's components exist before any code added
    ''' after it uses them.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False on the finalizer path, where managed components must not be
            ' touched, so they are released only on an explicit Dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' In Finally, so the base form is disposed even if releasing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

End Class
