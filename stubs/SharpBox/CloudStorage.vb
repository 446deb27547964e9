' Stand-in for the SharpBox cloud storage client (AppLimit.CloudComputing.SharpBox). The real
' library talks to Dropbox, a service that cannot be had here, and no registry serves it. This
' holds only the members Selteto Calendar names: a storage object and its configuration lookup,
' with no connection behind them.
Namespace AppLimit.CloudComputing.SharpBox

    Public Enum nSupportedCloudConfigurations
        DropBox
    End Enum

    Public Class CloudStorage
        ''' <summary>
        ''' Returns the configuration for the given service; here that is only its name.
        ''' </summary>
        Public Shared Function GetCloudConfigurationEasy(configtype As nSupportedCloudConfigurations) As Object
            Return configtype
        End Function
    End Class
End Namespace
