' Registers the clinic proxy in a Composite UI Application Block module. The root WorkItem arrives
' by constructor injection. AddServices adds ClinicProxyService under the IClinicProxyService key
' on demand, so it is only built when first requested.
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.ObjectBuilder
Imports TALMEBEX.Interfaces.Services
Imports TALMEBEX.Services.Base.BusinessObjects

Namespace Global.TALMEBEX.ClinicProxyService

Public Class ModuleInitializer
    Inherits ModuleInit

    Private _rootWorkItem As WorkItem

    <InjectionConstructor()> _
    Public Sub New( _
        <ServiceDependency()> ByVal rootWorkItem As WorkItem)
        _rootWorkItem = rootWorkItem
    End Sub

    Public Overrides Sub Load()
        MyBase.Load()
    End Sub

    Public Overrides Sub AddServices()
        _rootWorkItem.Services.AddOnDemand(Of ClinicProxyService, IClinicProxyService)()
        MyBase.AddServices()
    End Sub

End Class
End Namespace
