''' <summary>
''' Runs the base installer's Install, then calls RegKey.isRegisteredSerialOk, and only when it
''' returns False shows frmSerial modally so license details can be entered.
''' </summary>
<System.ComponentModel.RunInstaller(True)> _
Public Class MyInstallerClass
    Inherits System.Configuration.Install.Installer

Public Sub New()
    MyBase.New()

End Sub

    Public Overrides Sub Install(ByVal savedState As System.Collections.IDictionary)
        MyBase.Install(savedState)
        'Code for custom install actions goes in here.
        Dim s As New frmSerial()
        If RegKey.isRegisteredSerialOk() = False Then
            s.ShowDialog()
        End If

    End Sub

End Class
