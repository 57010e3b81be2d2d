' Adds no members; every command name is inherited from the infrastructure CommandNames class.
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Namespace Global.Constants
    Public Class CommandNames
        Inherits TALMEBEX.Infrastructure.Interface.Constants.CommandNames

    End Class
End Namespace
