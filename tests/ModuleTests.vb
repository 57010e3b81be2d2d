Imports System.ServiceModel
Imports Microsoft.Practices.CompositeUI
Imports Microsoft.Practices.CompositeUI.Services
Imports TALMEBEX.ClinicProxyService
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Imports Example
Imports Xunit

''' <summary>Loading the module, and the failure rules every call rests on.</summary>
<Collection("service")>
Public Class ModuleTests

    <Fact>
    Public Sub AddServicesRegistersTheProxyBuiltOnDemandWithTheWorkItem()
        ' The root gets "Connected" and "SessionID" by hand and no sign-in service, and only
        ' AddServices runs, not Load, so the test sees what AddServices alone provides.
        Dim root As New WorkItem()
        root.Items.Add(True, "Connected")
        root.Items.Add(Guid.NewGuid(), "SessionID")
        Dim initializer As New ModuleInitializer(root)
        initializer.AddServices()

        ' The True argument makes Get throw when the service is missing instead of returning
        ' Nothing.
        Dim proxy = root.Services.Get(Of IClinicProxyService)(True)

        Assert.IsType(Of ClinicProxyService)(proxy)
        ' A second Get returns the same object, so the proxy is built once and then reused.
        Assert.Same(proxy, root.Services.Get(Of IClinicProxyService)(True))
        ' The call reads the session from the injected WorkItem and reaches the connected endpoint.
        Assert.Empty(proxy.GetRosterFamilyIds(Guid.NewGuid()).ClinicRosterFamilyList)
    End Sub

    ''' <summary>
    ''' Records, before signing in, whether the proxy had put "SetForLoginAgain" into the root's
    ''' items, then leaves the actual sign-in to SignInStandIn on the same root.
    ''' </summary>
    Private Class RecordingSignIn
        Implements IAuthenticationService
        Public Root As WorkItem
        Public SetForLoginAgain As Boolean

        Public Sub Authenticate() Implements IAuthenticationService.Authenticate
            SetForLoginAgain = Root.Items.Contains("SetForLoginAgain")
            Call New SignInStandIn(Root).Authenticate()
        End Sub
    End Class

    <Fact>
    Public Sub AnAbsentSessionLogsInAgainAndRepeatsTheCallWithTheNewSession()
        Dim root As New WorkItem()
        Dim signIn As New RecordingSignIn() With {.Root = root}
        ' With signedIn False the root has no session, so the first call has to log in.
        Dim proxy = LoadModule(root, True, False, signIn)
        Dim entity = NewFamily(1001, "Lena Park")

        Dim saved = proxy.SaveBenefitFamily(entity, False, False, False)
        Dim light = proxy.GetLightBenefitFamily(entity.FamilyId, False)

        ' The proxy is expected to set "SetForLoginAgain" before asking for a sign-in and to
        ' remove it afterwards.
        Assert.True(signIn.SetForLoginAgain)
        Assert.False(root.Items.Contains("SetForLoginAgain"))
        ' The save is expected to carry the session the repeated sign-in left in the root, and the
        ' later read the same one, without another login.
        Assert.Equal(DirectCast(root.Items.Get("SessionID"), Guid), saved.SessionID)
        Assert.Equal(saved.SessionID, light.SessionID)
    End Sub

    Private Shared Function FaultOf(ByVal detail As TALMEBEXServiceException) As Exception
        ' NextFault is Shared, so setting it here reaches the FaultingService behind the connected
        ' endpoint; the Finally clears it even when the assertion fails, so no later call in the
        ' collection meets this fault.
        FaultingService.NextFault = New FaultException(Of TALMEBEXServiceException)(detail, New FaultReason("Database error"))
        Try
            Return Assert.ThrowsAny(Of Exception)(Function() LoadModule().GetScannedDocument(Guid.NewGuid()))
        Finally
            FaultingService.NextFault = Nothing
        End Try
    End Function

    <Fact>
    Public Sub AServiceFaultComesOutAsAPlainExceptionJoiningItsMessages()
        Dim ex = FaultOf(New TALMEBEXServiceException() With {.Message = "Insert failed", .Exceptions = {"line one", "line two"}, .ErrorId = 547})

        ' The type is checked exactly, so a FaultException or any subclass would fail.
        Assert.Equal(GetType(Exception), ex.GetType())
        ' The expected message is the fault reason, the detail's Message and each entry of
        ' Exceptions, joined by vbCrLf.
        Assert.Equal("Database error" & vbCrLf & "Insert failed" & vbCrLf & "line one" & vbCrLf & "line two", ex.Message)
        Assert.Equal(547, ex.Data("ErrorID"))

        ' A 3000-character message is expected to be cut to 2000 characters, and an ErrorId of 0
        ' to add no ErrorID entry.
        ex = FaultOf(New TALMEBEXServiceException() With {.Message = New String("x"c, 3000), .Exceptions = {}, .ErrorId = 0})
        Assert.Equal(2000, ex.Message.Length)
        Assert.False(ex.Data.Contains("ErrorID"))
    End Sub

    <Fact>
    Public Sub ANotFoundFaultOfTheServiceCarriesItsErrorId()
        ' A random Guid names no family, so the service answers with its not-found fault, expected
        ' to surface with ErrorID 404.
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() LoadModule().GetBenefitFamilyById(Guid.NewGuid(), False, False, False))

        Assert.Equal(GetType(Exception), ex.GetType())
        Assert.StartsWith("Benefit family not found" & vbCrLf, ex.Message)
        Assert.Equal(404, ex.Data("ErrorID"))
    End Sub

    <Fact>
    Public Sub APlainFaultComesOutAsAPlainException()
        ' A family without rows fails inside the service, which answers with a plain fault.
        Dim entity As New BenefitFamilyDatasetEntity()

        ' The module is signed in and the session argument is Guid.Empty; the failure is expected
        ' to come from the empty entity.
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() LoadModule().RetrieveParticipants(entity, "1", Guid.Empty, False, False, False))

        Assert.Equal(GetType(Exception), ex.GetType())
        Assert.StartsWith("The server was unable to process the request", ex.Message)
    End Sub

    <Fact>
    Public Sub OfflineTheModuleCallsTheLocalEndpointAndStampsTheSavedEntities()
        ' With connected:=False the module calls the local endpoint, whose host keeps its own
        ' store.
        Dim offline = LoadModule(connected:=False)
        Dim entity = NewFamily(1002, "Omar Haddad")

        offline.SaveBenefitFamily(entity, False, False, False)
        Dim cards = offline.SaveEBTCard(New EBTCardDataSetEntity() With {.EBTCardList = {New EBTCard() With {.ID = Guid.NewGuid(), .CardNr = 6001D}}})

        Dim saved = offline.GetBenefitFamilyById(entity.FamilyId, False, False, False)
        Assert.True(saved.Disconnected)
        ' The version stamp is expected to be the client application's ProductVersion.
        Assert.Equal(System.Windows.Forms.Application.ProductVersion, saved.Version)
        Assert.True(cards.Disconnected)
        Assert.Equal(saved.Version, cards.Version)
        ' A connected module reads the other store, where this family was never saved, so the read
        ' is expected to fail.
        Assert.ThrowsAny(Of Exception)(Function() LoadModule().GetBenefitFamilyById(entity.FamilyId, False, False, False))
    End Sub

End Class
