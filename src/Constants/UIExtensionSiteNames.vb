' Adds no members; every extension site name is inherited from the infrastructure
' UIExtensionSiteNames class.
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Namespace Global.Constants
    Public Class UIExtensionSiteNames
        Inherits TALMEBEX.Infrastructure.Interface.Constants.UIExtensionSiteNames

    End Class
End Namespace
