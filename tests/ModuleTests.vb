Imports Microsoft.Practices.CompositeUI
Imports TALMEBEX.ClinicProxyService
Imports Xunit

Public Class ModuleTests

    <Fact>
    Public Sub AddServicesRegistersTheProxyBuiltOnDemandWithTheWorkItem()
        Dim root As New WorkItem()
        root.Items.Add(False, "Connected")
        Dim initializer As New ModuleInitializer(root)
        initializer.AddServices()

        Dim proxy = root.Services.Get(Of IClinicProxyService)(True)

        Assert.IsType(Of ClinicProxyService)(proxy)
        Assert.Same(proxy, root.Services.Get(Of IClinicProxyService)(True))
        ' The injected WorkItem's "Connected" item chose the local endpoint's name.
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() proxy.GetScannedDocument(Guid.NewGuid()))
        Assert.Contains("ClinicServicesDataServiceLocalEndPoint", ex.Message)
    End Sub

End Class
