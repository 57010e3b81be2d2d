' Adds no members; every workspace name is inherited from the infrastructure WorkspaceNames class.
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Namespace Global.Constants
    Public Class WorkspaceNames
        Inherits TALMEBEX.Infrastructure.Interface.Constants.WorkspaceNames

    End Class
End Namespace
