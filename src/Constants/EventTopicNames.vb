' Adds no members; every event topic name is inherited from the infrastructure EventTopicNames.
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Namespace Global.Constants
    Public Class EventTopicNames
        Inherits TALMEBEX.Infrastructure.Interface.Constants.EventTopicNames

    End Class
End Namespace
