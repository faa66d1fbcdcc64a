Namespace Rules.Setting
''' <summary>
''' Settings that the host program gives the library through its configuration.
''' </summary>
Public Class Common

    ''' <summary>
    ''' The entity's description, from the appSettings key EntityDescription.
    ''' </summary>
    Public Shared ReadOnly Property EntityDescription() As String
        Get
            Return System.Configuration.ConfigurationManager.AppSettings("EntityDescription")
        End Get
    End Property

End Class
End Namespace
