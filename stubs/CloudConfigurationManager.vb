' Stand-in for Microsoft.Azure.CloudConfigurationManager (no registry serves it for this framework):
' GetSetting reads the setting from the program's appSettings.
Imports System.Configuration

Namespace Global.Microsoft.Azure
    Public NotInheritable Class CloudConfigurationManager
        Public Shared Function GetSetting(name As String) As String
            Return ConfigurationManager.AppSettings(name)
        End Function
    End Class
End Namespace
