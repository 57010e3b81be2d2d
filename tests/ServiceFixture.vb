Imports System.ServiceModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports TALMEBEX.ClinicProxyService
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Imports Example
Imports Xunit

''' <summary>
''' The stand-in data service, whose GetScannedDocument throws the fault a test sets in NextFault.
''' </summary>
Public Class FaultingService
    Inherits ClinicServicesDataService
    Implements IClinicServicesDataService

    ''' <summary>
    ''' Shared so that a test can set it without a reference to the hosted instance; Nothing lets
    ''' GetScannedDocument fall through to the base class.
    ''' </summary>
    Public Shared NextFault As FaultException

    ''' <summary>
    ''' Shadows hides the base method and Implements maps the interface operation to this one, so
    ''' calls arriving through the service contract reach the fault check.
    ''' </summary>
    Public Shadows Function GetScannedDocument(ByVal sessionId As Guid, ByVal id As Guid) As ScannedDocumentDatasetEntity Implements IClinicServicesDataService.GetScannedDocument
        If NextFault IsNot Nothing Then Throw NextFault
        Return MyBase.GetScannedDocument(sessionId, id)
    End Function
End Class

''' <summary>Starts the stand-in service on both endpoints of the App.config, each with its own store.</summary>
Public Class ServiceFixture
    Implements IDisposable

    ''' <summary>
    ''' Kept in a field so the host restarted by WhileConnectedIsDown serves the same object.
    ''' </summary>
    Private ReadOnly _connected As New FaultingService()
    ''' <summary>
    ''' Index 0 must be the connected endpoint, since WhileConnectedIsDown closes and replaces
    ''' _hosts(0).
    ''' </summary>
    Private ReadOnly _hosts As ServiceHost() = {
        Program.Start(_connected, AddressOf_("ClinicServicesDataServiceEndPoint")),
        Program.Start(New ClinicServicesDataService(), AddressOf_("ClinicServicesDataServiceLocalEndPoint"))}

    Private Shared Function AddressOf_(ByVal endpointName As String) As String
        ' Reads the address from the named client endpoint in the App.config, so each host listens
        ' where the proxy's clients will call.
        Return New ClinicServicesDataServiceClient(endpointName).Endpoint.Address.Uri.ToString()
    End Function

    ''' <summary>Runs the action while the connected endpoint is closed, then opens it again.</summary>
    Public Sub WhileConnectedIsDown(ByVal action As Action)
        ' A closed ServiceHost cannot be opened again, so the Finally starts a new one; it runs
        ' even when the action throws, so later tests find the endpoint up.
        _hosts(0).Close()
        Try
            action()
        Finally
            _hosts(0) = Program.Start(_connected, AddressOf_("ClinicServicesDataServiceEndPoint"))
        End Try
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each host As ServiceHost In _hosts
            host.Close()
        Next
    End Sub
End Class

''' <summary>
''' xUnit creates one ServiceFixture for all classes marked with the "service" collection, disposes
''' it after their last test, and does not run those classes in parallel, which the Shared NextFault
''' relies on.
''' </summary>
<CollectionDefinition("service")>
Public Class ServiceCollection
    Implements ICollectionFixture(Of ServiceFixture)
End Class

Public Module Shell
    ''' <summary>Does the shell's part: root WorkItem, sign-in stand-in, ModuleInitializer.</summary>
    Public Function LoadModule(Optional ByVal connected As Boolean = True, Optional ByVal signedIn As Boolean = True) As IClinicProxyService
        Return LoadModule(New WorkItem(), connected, signedIn)
    End Function

    Public Function LoadModule(ByVal root As WorkItem, ByVal connected As Boolean, ByVal signedIn As Boolean, Optional ByVal signIn As IAuthenticationService = Nothing) As IClinicProxyService
        ' Read by the module; with False, ModuleTests expects calls to reach the local endpoint.
        root.Items.Add(connected, "Connected")
        ' A sign-in service that is passed in is used as given; otherwise a SignInStandIn on the
        ' same root is registered.
        root.Services.Add(Of IAuthenticationService)(If(signIn, New SignInStandIn(root)))
        ' With signedIn False the root has no session yet, and the module must log in on its first
        ' call.
        If signedIn Then root.Services.Get(Of IAuthenticationService)(True).Authenticate()
        ' AddServices registers the proxy before Load runs.
        Dim initializer As New ModuleInitializer(root)
        initializer.AddServices()
        initializer.Load()
        Return root.Services.Get(Of IClinicProxyService)(True)
    End Function

    ''' <summary>A family with one member per name given as "First Last", each a participant.</summary>
    Public Function NewFamily(ByVal FFFamilyId As Integer, ByVal ParamArray names As String()) As BenefitFamilyDatasetEntity
        Dim family As New BenefitFamily() With {.ID = Guid.NewGuid(), .FFFamilyID = FFFamilyId}
        ' Each name is split at a space, the first part becoming the first name and the second the
        ' last, so a name without a space throws. FFMemberID is FFFamilyId*10 plus the index, so
        ' 2013 gives 20130 and 20131; ids stay unique within a family only up to ten members.
        family.FamilyMemberList = names.Select(Function(name, i) New FamilyMember() With {
            .ID = Guid.NewGuid(), .BFam_ID = family.ID, .FFMemberID = FFFamilyId * 10 + i, .FirstName = name.Split(" "c)(0), .LastName = name.Split(" "c)(1),
            .ParticipantList = {New Participant() With {.ID = Guid.NewGuid(), .SexCd = "F"}}}).ToArray()
        ' FamilyId repeats the row's ID, so callers can read the family back by either.
        Return New BenefitFamilyDatasetEntity() With {.FamilyId = family.ID, .BenefitFamilyList = {family}}
    End Function
End Module
