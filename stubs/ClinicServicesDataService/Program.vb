' Stand-in for the remote clinic data service: starts a WCF ServiceHost with BasicHttpBinding on
' the address given as the first argument and runs until it is stopped.
Imports System.ServiceModel
Imports TALMEBEX.Services.ClinicServices.BusinessObjects

Public Module Program

    Public Const DefaultAddress As String = "http://127.0.0.1:8731/ClinicServicesDataService"

    ''' <summary>Opens the service, which keeps its own store, on the address.</summary>
    Public Function Start(ByVal service As ClinicServicesDataService, ByVal address As String) As ServiceHost
        Dim host As New ServiceHost(service)
        host.AddServiceEndpoint(GetType(IClinicServicesDataService), New BasicHttpBinding() With {.MaxReceivedMessageSize = Integer.MaxValue}, address)
        host.Open()
        Return host
    End Function

    Public Sub Main(ByVal args As String())
        Dim address As String = If(args.Length > 0, args(0), DefaultAddress)
        Start(New ClinicServicesDataService(), address)
        Console.WriteLine("Clinic data service stand-in listening on " & address)
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

End Module
