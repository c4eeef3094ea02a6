<System.ComponentModel.RunInstaller(True)> Public Class SelvaLiaInstaller
    Inherits System.Configuration.Install.Installer

    'Installer overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Component Designer.
        InitializeComponent()

        'Add initialization code after the call to InitializeComponent

    End Sub
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand)> _
    Public Overrides Sub Install(ByVal stateSaver As System.Collections.IDictionary)
        MyBase.Install(stateSaver)

        ' The package left in the install folder (that of the installed assembly, not of the setup
        ' host) is deleted here and again in AfterInstall and Committed. File.Delete does nothing
        ' when the file is already gone, but only Committed catches other errors.
        System.IO.File.Delete(System.IO.Path.GetDirectoryName(Me.GetType.Assembly.Location) & "\dotnetfx.exe")

    End Sub
    <System.Security.Permissions.SecurityPermission(System.Security.Permissions.SecurityAction.Demand)> _
    Public Overrides Sub Commit(ByVal savedState As System.Collections.IDictionary)
        MyBase.Commit(savedState)
    End Sub
    ''' <summary>
    ''' The install ID, auth ID and gateway login are cleared and saved again in AfterUninstall;
    ''' proxy and sender settings are left in place. Save writes the user-scoped values of the
    ''' account running the uninstall.
    ''' </summary>
    Public Overrides Sub Uninstall(ByVal savedState As System.Collections.IDictionary)

        MyBase.Uninstall(savedState)
        Dim mysettings As New My.MySettings
        mysettings.InstallId = ""
        mysettings.AuthID = ""
        mysettings.SMSCUserName = ""
        mysettings.SMSCPassword = ""
        mysettings.Save()
        mysettings = Nothing

    End Sub
    Private Sub RankSMSInstaller_AfterInstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.AfterInstall

        System.IO.File.Delete(System.IO.Path.GetDirectoryName(Me.GetType.Assembly.Location) & "\dotnetfx.exe")

    End Sub

    Private Sub RankSMSInstaller_AfterUninstall(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.AfterUninstall

        Dim mysettings As New My.MySettings

        mysettings.InstallId = ""
        mysettings.AuthID = ""
        mysettings.SMSCUserName = ""
        mysettings.SMSCPassword = ""
        mysettings.Save()
        mysettings = Nothing

    End Sub

    Private Sub RankSMSInstaller_Committed(ByVal sender As Object, ByVal e As System.Configuration.Install.InstallEventArgs) Handles Me.Committed
        ' Errors are swallowed here so that a failed delete does not fail the commit step.
        Try
            System.IO.File.Delete(System.IO.Path.GetDirectoryName(Me.GetType.Assembly.Location) & "\dotnetfx.exe")

        Catch ex As Exception

        End Try

    End Sub
End Class
