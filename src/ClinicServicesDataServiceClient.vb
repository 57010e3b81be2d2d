' Exposes each operation of IClinicServicesDataService as a pair of methods, one blocking and one
' returning a Task, and each hands its arguments unchanged to the WCF channel that ClientBase
' owns, then returns the service's reply as it arrives. No method keeps state of its own. The only
' shared state is the base class's channel and its communication state, and the client opens
' itself on the first call if Open was not called. The constructors only decide where the binding
' and address come from, so that choice is fixed before any operation runs. Faults, timeouts and
' transport errors surface as exceptions from a blocking call, or when an awaited Task completes.
Option Strict On
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.ServiceModel

<System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
Partial Public Class ClinicServicesDataServiceClient
    Inherits System.ServiceModel.ClientBase(Of IClinicServicesDataService)
    Implements IClinicServicesDataService
    
    ''' <summary>
    ''' Uses the one client endpoint configured for the IClinicServicesDataService contract in the
    ''' application configuration file; construction fails if there is no such endpoint, or if there
    ''' are several and none is chosen by name.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Selects the endpoint element whose name equals endpointConfigurationName and takes its
    ''' binding, address and behaviors from it; a name with no matching element makes construction
    ''' throw.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub
    
    ''' <summary>
    ''' Reads binding and behaviors from the named endpoint element but replaces its address with
    ''' remoteAddress, which must be an absolute URI string, so one configuration can point at
    ''' different servers.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Same as the string overload, except the address arrives already built as an EndpointAddress,
    ''' so any identity or headers set on it go with the channel.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Builds the client entirely from code: no endpoint element is read, so timeouts, message size
    ''' quotas and security all come from the binding object passed in.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub
    
    ''' <summary>
    ''' Blocks the calling thread until the reply arrives or the binding's send timeout expires,
    ''' then returns the entity exactly as deserialized; Id selects the family and isEBTState is
    ''' forwarded as a flag the client itself never inspects.
    ''' </summary>
    Public Function GetLightBenefitFamily(ByVal sessionId As System.Guid, ByVal Id As System.Guid, ByVal isEBTState As Boolean) As TALMEBEX.Services.ClinicServices.BusinessObjects.LightBenefitFamilyDatasetEntity Implements IClinicServicesDataService.GetLightBenefitFamily
        ' Reading Channel creates the inner channel on first use; once any call has left the
        ' client Faulted, this throws, and recovery needs Abort followed by a new client instance.
        Return MyBase.Channel.GetLightBenefitFamily(sessionId, Id, isEBTState)
    End Function
    
    ''' <summary>
    ''' Task-returning twin of GetLightBenefitFamily with the same arguments; it returns at once,
    ''' and errors are raised only when the Task is awaited.
    ''' </summary>
    Public Function GetLightBenefitFamilyAsync(ByVal sessionId As System.Guid, ByVal Id As System.Guid, ByVal isEBTState As Boolean) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.LightBenefitFamilyDatasetEntity) Implements IClinicServicesDataService.GetLightBenefitFamilyAsync
        Return MyBase.Channel.GetLightBenefitFamilyAsync(sessionId, Id, isEBTState)
    End Function
    
    ''' <summary>
    ''' Loads the full family entity by its Guid key. isEBTState, isMergeUtility and
    ''' isFarmersMarketState appear in this same order on every full benefit family operation here;
    ''' because all three are Boolean, swapping two of them still compiles and silently sends the
    ''' wrong flags.
    ''' </summary>
    Public Function GetBenefitFamilyById(ByVal sessionId As System.Guid, ByVal id As System.Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity Implements IClinicServicesDataService.GetBenefitFamilyById
        ' Named arguments at call sites, such as isMergeUtility:=True, keep the three adjacent
        ' Booleans from being transposed.
        Return MyBase.Channel.GetBenefitFamilyById(sessionId, id, isEBTState, isMergeUtility, isFarmersMarketState)
    End Function
    
    ''' <summary>
    ''' Awaitable form of GetBenefitFamilyById; the three trailing flags follow the same order and
    ''' carry the same transposition risk.
    ''' </summary>
    Public Function GetBenefitFamilyByIdAsync(ByVal sessionId As System.Guid, ByVal id As System.Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity) Implements IClinicServicesDataService.GetBenefitFamilyByIdAsync
        Return MyBase.Channel.GetBenefitFamilyByIdAsync(sessionId, id, isEBTState, isMergeUtility, isFarmersMarketState)
    End Function
    
    ''' <summary>
    ''' Returns the same BenefitFamilyDatasetEntity shape as GetBenefitFamilyById, but finds the
    ''' family by the Integer FFFamilyId rather than the Guid key.
    ''' </summary>
    Public Function GetBenefitFamilyByFFFamilyId(ByVal sessionId As System.Guid, ByVal FFFamilyId As Integer, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity Implements IClinicServicesDataService.GetBenefitFamilyByFFFamilyId
        Return MyBase.Channel.GetBenefitFamilyByFFFamilyId(sessionId, FFFamilyId, isEBTState, isMergeUtility, isFarmersMarketState)
    End Function
    
    ''' <summary>
    ''' Async lookup by FFFamilyId; the result type matches the Guid-keyed async lookup.
    ''' </summary>
    Public Function GetBenefitFamilyByFFFamilyIdAsync(ByVal sessionId As System.Guid, ByVal FFFamilyId As Integer, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity) Implements IClinicServicesDataService.GetBenefitFamilyByFFFamilyIdAsync
        Return MyBase.Channel.GetBenefitFamilyByFFFamilyIdAsync(sessionId, FFFamilyId, isEBTState, isMergeUtility, isFarmersMarketState)
    End Function
    
    ''' <summary>
    ''' Returns the family roster for one clinic. Its FamilyRosterDatasetEntity is the type
    ''' SaveRosterFamilyIds takes for the same clinicId, so a roster can be read, edited and sent
    ''' back.
    ''' </summary>
    Public Function GetRosterFamilyIds(ByVal sessionId As System.Guid, ByVal clinicId As System.Guid) As TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyRosterDatasetEntity Implements IClinicServicesDataService.GetRosterFamilyIds
        Return MyBase.Channel.GetRosterFamilyIds(sessionId, clinicId)
    End Function
    
    ''' <summary>
    ''' Async roster read; awaiting it yields the same entity that SaveRosterFamilyIdsAsync accepts.
    ''' </summary>
    Public Function GetRosterFamilyIdsAsync(ByVal sessionId As System.Guid, ByVal clinicId As System.Guid) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyRosterDatasetEntity) Implements IClinicServicesDataService.GetRosterFamilyIdsAsync
        Return MyBase.Channel.GetRosterFamilyIdsAsync(sessionId, clinicId)
    End Function
    
    ''' <summary>
    ''' Member-level counterpart of GetRosterFamilyIds; its MemberRosterDatasetEntity pairs with
    ''' SaveRosterMembersIds.
    ''' </summary>
    Public Function GetRosterMemberIds(ByVal sessionId As System.Guid, ByVal clinicId As System.Guid) As TALMEBEX.Services.ClinicServices.BusinessObjects.MemberRosterDatasetEntity Implements IClinicServicesDataService.GetRosterMemberIds
        Return MyBase.Channel.GetRosterMemberIds(sessionId, clinicId)
    End Function
    
    ''' <summary>
    ''' Async member roster read with the same sessionId and clinicId pair.
    ''' </summary>
    Public Function GetRosterMemberIdsAsync(ByVal sessionId As System.Guid, ByVal clinicId As System.Guid) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.MemberRosterDatasetEntity) Implements IClinicServicesDataService.GetRosterMemberIdsAsync
        Return MyBase.Channel.GetRosterMemberIdsAsync(sessionId, clinicId)
    End Function
    
    ''' <summary>
    ''' Fetches the snapshot by the family member's Guid; the returned type is the one
    ''' SaveCertificationSnapshot both accepts and returns.
    ''' </summary>
    Public Function GetCertificationSnapshotByFamilyMemberId(ByVal sessionId As System.Guid, ByVal familyMemberId As System.Guid) As TALMEBEX.Services.ClinicServices.BusinessObjects.CertificationSnapshotDataSetEntity Implements IClinicServicesDataService.GetCertificationSnapshotByFamilyMemberId
        Return MyBase.Channel.GetCertificationSnapshotByFamilyMemberId(sessionId, familyMemberId)
    End Function
    
    ''' <summary>
    ''' Async snapshot fetch; the Task's result can be passed straight to
    ''' SaveCertificationSnapshotAsync.
    ''' </summary>
    Public Function GetCertificationSnapshotByFamilyMemberIdAsync(ByVal sessionId As System.Guid, ByVal familyMemberId As System.Guid) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.CertificationSnapshotDataSetEntity) Implements IClinicServicesDataService.GetCertificationSnapshotByFamilyMemberIdAsync
        Return MyBase.Channel.GetCertificationSnapshotByFamilyMemberIdAsync(sessionId, familyMemberId)
    End Function
    
    ''' <summary>
    ''' Keyed by the Integer FFMemberId rather than a Guid, so a caller holding only a member Guid
    ''' cannot use this lookup directly.
    ''' </summary>
    Public Function GetStatewideListByFFMemberId(ByVal sessionId As System.Guid, ByVal FFMemberId As Integer) As TALMEBEX.Services.ClinicServices.BusinessObjects.StatewideListDataSetEntity Implements IClinicServicesDataService.GetStatewideListByFFMemberId
        Return MyBase.Channel.GetStatewideListByFFMemberId(sessionId, FFMemberId)
    End Function
    
    ''' <summary>
    ''' Async statewide list lookup by the Integer FFMemberId.
    ''' </summary>
    Public Function GetStatewideListByFFMemberIdAsync(ByVal sessionId As System.Guid, ByVal FFMemberId As Integer) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.StatewideListDataSetEntity) Implements IClinicServicesDataService.GetStatewideListByFFMemberIdAsync
        Return MyBase.Channel.GetStatewideListByFFMemberIdAsync(sessionId, FFMemberId)
    End Function
    
    ''' <summary>
    ''' cardNumber is a Decimal, which holds 28 to 29 significant digits, so every digit of a long
    ''' card number survives; a Double would begin rounding after about 15 to 17 digits.
    ''' </summary>
    Public Function GetEBTCardByCardNumber(ByVal sessionId As System.Guid, ByVal cardNumber As Decimal) As TALMEBEX.Services.ClinicServices.BusinessObjects.EBTCardDataSetEntity Implements IClinicServicesDataService.GetEBTCardByCardNumber
        Return MyBase.Channel.GetEBTCardByCardNumber(sessionId, cardNumber)
    End Function
    
    ''' <summary>
    ''' Async card lookup; the Decimal card number is forwarded untouched.
    ''' </summary>
    Public Function GetEBTCardByCardNumberAsync(ByVal sessionId As System.Guid, ByVal cardNumber As Decimal) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.EBTCardDataSetEntity) Implements IClinicServicesDataService.GetEBTCardByCardNumberAsync
        Return MyBase.Channel.GetEBTCardByCardNumberAsync(sessionId, cardNumber)
    End Function
    
    ''' <summary>
    ''' Sends two card numbers in a single request and gets back one EBTCardDataSetEntity; how the
    ''' two numbers are combined is up to the service, not the client.
    ''' </summary>
    Public Function GetEBTCardByCardNumbers(ByVal sessionId As System.Guid, ByVal cardNumber1 As Decimal, ByVal cardNumber2 As Decimal) As TALMEBEX.Services.ClinicServices.BusinessObjects.EBTCardDataSetEntity Implements IClinicServicesDataService.GetEBTCardByCardNumbers
        Return MyBase.Channel.GetEBTCardByCardNumbers(sessionId, cardNumber1, cardNumber2)
    End Function
    
    ''' <summary>
    ''' Async form of the two-number card lookup.
    ''' </summary>
    Public Function GetEBTCardByCardNumbersAsync(ByVal sessionId As System.Guid, ByVal cardNumber1 As Decimal, ByVal cardNumber2 As Decimal) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.EBTCardDataSetEntity) Implements IClinicServicesDataService.GetEBTCardByCardNumbersAsync
        Return MyBase.Channel.GetEBTCardByCardNumbersAsync(sessionId, cardNumber1, cardNumber2)
    End Function
    
    ''' <summary>
    ''' FINumbers is a single String, not an array; the client neither splits nor validates it, so
    ''' the caller must build it in whatever form the service parses.
    ''' </summary>
    Public Function GetManualFIDatasetByFINumbers(ByVal sessionId As System.Guid, ByVal FINumbers As String) As TALMEBEX.Services.ClinicServices.BusinessObjects.ManualFIDataSetEntity Implements IClinicServicesDataService.GetManualFIDatasetByFINumbers
        Return MyBase.Channel.GetManualFIDatasetByFINumbers(sessionId, FINumbers)
    End Function
    
    ''' <summary>
    ''' Async manual FI lookup; the same single-string rule applies to FINumbers.
    ''' </summary>
    Public Function GetManualFIDatasetByFINumbersAsync(ByVal sessionId As System.Guid, ByVal FINumbers As String) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.ManualFIDataSetEntity) Implements IClinicServicesDataService.GetManualFIDatasetByFINumbersAsync
        Return MyBase.Channel.GetManualFIDatasetByFINumbersAsync(sessionId, FINumbers)
    End Function
    
    ''' <summary>
    ''' LA_ID, clinicID and stfpID are Nullable(Of Guid), so Nothing is sent as null, which the
    ''' service can tell apart from any real Guid. economicUnitNumber is a String here, while
    ''' GetClinicIdByEconmicUnitNumber takes a Long, so a caller holding 1234 as a Long must pass
    ''' "1234".
    ''' </summary>
    Public Function GetBenefitsAvailable(ByVal sessionId As System.Guid, ByVal LA_ID As System.Nullable(Of System.Guid), ByVal clinicID As System.Nullable(Of System.Guid), ByVal stfpID As System.Nullable(Of System.Guid), ByVal economicUnitNumber As String) As TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitsAvailableDataSetEntity Implements IClinicServicesDataService.GetBenefitsAvailable
        Return MyBase.Channel.GetBenefitsAvailable(sessionId, LA_ID, clinicID, stfpID, economicUnitNumber)
    End Function
    
    ''' <summary>
    ''' Async benefits query; the three optional Guids and the String unit number are forwarded as
    ''' given.
    ''' </summary>
    Public Function GetBenefitsAvailableAsync(ByVal sessionId As System.Guid, ByVal LA_ID As System.Nullable(Of System.Guid), ByVal clinicID As System.Nullable(Of System.Guid), ByVal stfpID As System.Nullable(Of System.Guid), ByVal economicUnitNumber As String) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitsAvailableDataSetEntity) Implements IClinicServicesDataService.GetBenefitsAvailableAsync
        Return MyBase.Channel.GetBenefitsAvailableAsync(sessionId, LA_ID, clinicID, stfpID, economicUnitNumber)
    End Function
    
    ''' <summary>
    ''' The result is Nullable(Of Guid); callers must check HasValue first, because reading Value on
    ''' an empty result throws InvalidOperationException.
    ''' </summary>
    Public Function GetClinicIdByEconmicUnitNumber(ByVal sessionId As System.Guid, ByVal economicUnitNumber As Long) As System.Nullable(Of System.Guid) Implements IClinicServicesDataService.GetClinicIdByEconmicUnitNumber
        Return MyBase.Channel.GetClinicIdByEconmicUnitNumber(sessionId, economicUnitNumber)
    End Function
    
    ''' <summary>
    ''' Awaiting gives the same possibly empty Nullable(Of Guid) as the blocking call, so the
    ''' HasValue check still applies.
    ''' </summary>
    Public Function GetClinicIdByEconmicUnitNumberAsync(ByVal sessionId As System.Guid, ByVal economicUnitNumber As Long) As System.Threading.Tasks.Task(Of System.Nullable(Of System.Guid)) Implements IClinicServicesDataService.GetClinicIdByEconmicUnitNumberAsync
        Return MyBase.Channel.GetClinicIdByEconmicUnitNumberAsync(sessionId, economicUnitNumber)
    End Function
    
    ''' <summary>
    ''' Returns the whole scanned document entity in one reply message, so its size counts against
    ''' the binding's maximum received message size.
    ''' </summary>
    Public Function GetScannedDocument(ByVal sessionId As System.Guid, ByVal id As System.Guid) As TALMEBEX.Services.ClinicServices.BusinessObjects.ScannedDocumentDatasetEntity Implements IClinicServicesDataService.GetScannedDocument
        Return MyBase.Channel.GetScannedDocument(sessionId, id)
    End Function
    
    ''' <summary>
    ''' Async document fetch; message size limits apply in the same way.
    ''' </summary>
    Public Function GetScannedDocumentAsync(ByVal sessionId As System.Guid, ByVal id As System.Guid) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.ScannedDocumentDatasetEntity) Implements IClinicServicesDataService.GetScannedDocumentAsync
        Return MyBase.Channel.GetScannedDocumentAsync(sessionId, id)
    End Function
    
    ''' <summary>
    ''' Sends the entity and returns whatever entity the service sends back. Arguments and results
    ''' are serialized, so the result is a separate instance: changes made by the service show only
    ''' in it, never in the object passed in. No sessionId accompanies this call.
    ''' </summary>
    Public Function SaveBenefitFamily(ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity Implements IClinicServicesDataService.SaveBenefitFamily
        ' Callers should carry on with this return value, not with their original entity.
        Return MyBase.Channel.SaveBenefitFamily(entity, isEBTState, isMergeUtility, isFarmersMarketState)
    End Function
    
    ''' <summary>
    ''' Returns before the save finishes; the saved entity is the Task's result and, as with the
    ''' blocking call, is a new instance.
    ''' </summary>
    Public Function SaveBenefitFamilyAsync(ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity) Implements IClinicServicesDataService.SaveBenefitFamilyAsync
        Return MyBase.Channel.SaveBenefitFamilyAsync(entity, isEBTState, isMergeUtility, isFarmersMarketState)
    End Function
    
    ''' <summary>
    ''' Takes a family entity plus FFMemberIds as one String and StfpId, and returns a family entity
    ''' built from the reply rather than the argument modified in place; the same three trailing
    ''' flags follow in their usual order.
    ''' </summary>
    Public Function RetrieveParticipants(ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity, ByVal FFMemberIds As String, ByVal StfpId As System.Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity Implements IClinicServicesDataService.RetrieveParticipants
        Return MyBase.Channel.RetrieveParticipants(entity, FFMemberIds, StfpId, isEBTState, isMergeUtility, isFarmersMarketState)
    End Function
    
    ''' <summary>
    ''' Async participant retrieval; the Task's result replaces the entity that was passed in.
    ''' </summary>
    Public Function RetrieveParticipantsAsync(ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity, ByVal FFMemberIds As String, ByVal StfpId As System.Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.BenefitFamilyDatasetEntity) Implements IClinicServicesDataService.RetrieveParticipantsAsync
        Return MyBase.Channel.RetrieveParticipantsAsync(entity, FFMemberIds, StfpId, isEBTState, isMergeUtility, isFarmersMarketState)
    End Function
    
    ''' <summary>
    ''' Puts clinicId first and the entity second, the reverse of the save calls that take the
    ''' entity first, and sends no sessionId.
    ''' </summary>
    Public Function SaveRosterFamilyIds(ByVal clinicId As System.Guid, ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyRosterDatasetEntity) As TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyRosterDatasetEntity Implements IClinicServicesDataService.SaveRosterFamilyIds
        Return MyBase.Channel.SaveRosterFamilyIds(clinicId, entity)
    End Function
    
    ''' <summary>
    ''' Async family roster save; the result is a fresh roster entity from the reply.
    ''' </summary>
    Public Function SaveRosterFamilyIdsAsync(ByVal clinicId As System.Guid, ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyRosterDatasetEntity) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.FamilyRosterDatasetEntity) Implements IClinicServicesDataService.SaveRosterFamilyIdsAsync
        Return MyBase.Channel.SaveRosterFamilyIdsAsync(clinicId, entity)
    End Function
    
    ''' <summary>
    ''' Member roster save with the same clinicId-first order as SaveRosterFamilyIds and no
    ''' sessionId.
    ''' </summary>
    Public Function SaveRosterMembersIds(ByVal clinicId As System.Guid, ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.MemberRosterDatasetEntity) As TALMEBEX.Services.ClinicServices.BusinessObjects.MemberRosterDatasetEntity Implements IClinicServicesDataService.SaveRosterMembersIds
        Return MyBase.Channel.SaveRosterMembersIds(clinicId, entity)
    End Function
    
    ''' <summary>
    ''' Async member roster save; await the Task for the returned roster.
    ''' </summary>
    Public Function SaveRosterMembersIdsAsync(ByVal clinicId As System.Guid, ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.MemberRosterDatasetEntity) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.MemberRosterDatasetEntity) Implements IClinicServicesDataService.SaveRosterMembersIdsAsync
        Return MyBase.Channel.SaveRosterMembersIdsAsync(clinicId, entity)
    End Function
    
    ''' <summary>
    ''' Returns no value; the whole waitingListUpdates array goes in one request together with
    ''' sessionId and StfpId, so every element is sent at once.
    ''' </summary>
    Public Sub WaitingListUpdate(ByVal sessionId As System.Guid, ByVal waitingListUpdates() As TALMEBEX.Services.ClinicServices.BusinessObjects.WaitingListUpdateParticipant, ByVal StfpId As System.Guid) Implements IClinicServicesDataService.WaitingListUpdate
        MyBase.Channel.WaitingListUpdate(sessionId, waitingListUpdates, StfpId)
    End Sub
    
    ''' <summary>
    ''' Returns a plain Task with no result; awaiting it is the only way to see a failure of the
    ''' update.
    ''' </summary>
    Public Function WaitingListUpdateAsync(ByVal sessionId As System.Guid, ByVal waitingListUpdates() As TALMEBEX.Services.ClinicServices.BusinessObjects.WaitingListUpdateParticipant, ByVal StfpId As System.Guid) As System.Threading.Tasks.Task Implements IClinicServicesDataService.WaitingListUpdateAsync
        Return MyBase.Channel.WaitingListUpdateAsync(sessionId, waitingListUpdates, StfpId)
    End Function
    
    ''' <summary>
    ''' Sends the whole BFPCAssignments array in one request along with StfpId; the first parameter,
    ''' named sesionId, carries the session Guid.
    ''' </summary>
    Public Sub BFPCAssignment(ByVal sesionId As System.Guid, ByVal BFPCAssignments() As TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCAssignment, ByVal StfpId As System.Guid) Implements IClinicServicesDataService.BFPCAssignment
        MyBase.Channel.BFPCAssignment(sesionId, BFPCAssignments, StfpId)
    End Sub
    
    ''' <summary>
    ''' Async assignment send; like WaitingListUpdateAsync, it yields a Task with no result.
    ''' </summary>
    Public Function BFPCAssignmentAsync(ByVal sesionId As System.Guid, ByVal BFPCAssignments() As TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCAssignment, ByVal StfpId As System.Guid) As System.Threading.Tasks.Task Implements IClinicServicesDataService.BFPCAssignmentAsync
        Return MyBase.Channel.BFPCAssignmentAsync(sesionId, BFPCAssignments, StfpId)
    End Function
    
    ''' <summary>
    ''' Takes only the entity, with no sessionId or flags, and returns a new snapshot instance
    ''' deserialized from the reply.
    ''' </summary>
    Public Function SaveCertificationSnapshot(ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.CertificationSnapshotDataSetEntity) As TALMEBEX.Services.ClinicServices.BusinessObjects.CertificationSnapshotDataSetEntity Implements IClinicServicesDataService.SaveCertificationSnapshot
        Return MyBase.Channel.SaveCertificationSnapshot(entity)
    End Function
    
    ''' <summary>
    ''' Async snapshot save; the saved snapshot is the Task's result.
    ''' </summary>
    Public Function SaveCertificationSnapshotAsync(ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.CertificationSnapshotDataSetEntity) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.CertificationSnapshotDataSetEntity) Implements IClinicServicesDataService.SaveCertificationSnapshotAsync
        Return MyBase.Channel.SaveCertificationSnapshotAsync(entity)
    End Function
    
    ''' <summary>
    ''' Entity-only save; the returned card entity, not the argument, reflects the service's reply.
    ''' </summary>
    Public Function SaveEBTCard(ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.EBTCardDataSetEntity) As TALMEBEX.Services.ClinicServices.BusinessObjects.EBTCardDataSetEntity Implements IClinicServicesDataService.SaveEBTCard
        Return MyBase.Channel.SaveEBTCard(entity)
    End Function
    
    ''' <summary>
    ''' Async card save; await it before relying on any values the service assigned.
    ''' </summary>
    Public Function SaveEBTCardAsync(ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.EBTCardDataSetEntity) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.EBTCardDataSetEntity) Implements IClinicServicesDataService.SaveEBTCardAsync
        Return MyBase.Channel.SaveEBTCardAsync(entity)
    End Function
    
    ''' <summary>
    ''' Entity-only save for manual FI data; as with the other saves, use the returned instance
    ''' afterwards.
    ''' </summary>
    Public Function SaveManualFI(ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.ManualFIDataSetEntity) As TALMEBEX.Services.ClinicServices.BusinessObjects.ManualFIDataSetEntity Implements IClinicServicesDataService.SaveManualFI
        Return MyBase.Channel.SaveManualFI(entity)
    End Function
    
    ''' <summary>
    ''' Async manual FI save; the Task's result is the entity to keep.
    ''' </summary>
    Public Function SaveManualFIAsync(ByVal entity As TALMEBEX.Services.ClinicServices.BusinessObjects.ManualFIDataSetEntity) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.ManualFIDataSetEntity) Implements IClinicServicesDataService.SaveManualFIAsync
        Return MyBase.Channel.SaveManualFIAsync(entity)
    End Function
    
    ''' <summary>
    ''' Identifies the family by the Guid benefitFamilyId; stfpID may be Nothing. No date is sent,
    ''' so "today" cannot come from the client's clock.
    ''' </summary>
    Public Sub UpdateAppointmentForTodayToSeen(ByVal sessionId As System.Guid, ByVal benefitFamilyId As System.Guid, ByVal stfpID As System.Nullable(Of System.Guid)) Implements IClinicServicesDataService.UpdateAppointmentForTodayToSeen
        MyBase.Channel.UpdateAppointmentForTodayToSeen(sessionId, benefitFamilyId, stfpID)
    End Sub
    
    ''' <summary>
    ''' Async appointment update; a Task with no result whose completion marks the end of the call.
    ''' </summary>
    Public Function UpdateAppointmentForTodayToSeenAsync(ByVal sessionId As System.Guid, ByVal benefitFamilyId As System.Guid, ByVal stfpID As System.Nullable(Of System.Guid)) As System.Threading.Tasks.Task Implements IClinicServicesDataService.UpdateAppointmentForTodayToSeenAsync
        Return MyBase.Channel.UpdateAppointmentForTodayToSeenAsync(sessionId, benefitFamilyId, stfpID)
    End Function
    
    ''' <summary>
    ''' Only sessionId is required; the nullable numbers and the strings may each be Nothing, and
    ''' all nine arguments are always forwarded. For example, passing 42 as FFFamilyId and Nothing
    ''' for the other seven criteria sends a search with only that family id set.
    ''' </summary>
    Public Function SimpleSearch(ByVal sessionId As System.Guid, ByVal FFFamilyId As System.Nullable(Of Integer), ByVal FFMemberId As System.Nullable(Of Integer), ByVal oldMemberId As String, ByVal FINumber As String, ByVal FmgsYear As String, ByVal checkNumber As System.Nullable(Of Integer), ByVal EbtCardNumber As System.Nullable(Of Decimal), ByVal economicUnitNumber As System.Nullable(Of Long)) As TALMEBEX.Services.ClinicServices.BusinessObjects.FamilySearchDatasetEntity Implements IClinicServicesDataService.SimpleSearch
        Return MyBase.Channel.SimpleSearch(sessionId, FFFamilyId, FFMemberId, oldMemberId, FINumber, FmgsYear, checkNumber, EbtCardNumber, economicUnitNumber)
    End Function
    
    ''' <summary>
    ''' Async simple search; unset criteria are sent as null in the same way.
    ''' </summary>
    Public Function SimpleSearchAsync(ByVal sessionId As System.Guid, ByVal FFFamilyId As System.Nullable(Of Integer), ByVal FFMemberId As System.Nullable(Of Integer), ByVal oldMemberId As String, ByVal FINumber As String, ByVal FmgsYear As String, ByVal checkNumber As System.Nullable(Of Integer), ByVal EbtCardNumber As System.Nullable(Of Decimal), ByVal economicUnitNumber As System.Nullable(Of Long)) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.FamilySearchDatasetEntity) Implements IClinicServicesDataService.SimpleSearchAsync
        Return MyBase.Channel.SimpleSearchAsync(sessionId, FFFamilyId, FFMemberId, oldMemberId, FINumber, FmgsYear, checkNumber, EbtCardNumber, economicUnitNumber)
    End Function
    
    ''' <summary>
    ''' [alias] is bracketed because Alias is a reserved word in Visual Basic. soundex, [alias] and
    ''' waitingList are tri-state, allowing True, False or Nothing, and birthDate is a String, so
    ''' its format is never checked on the client.
    ''' </summary>
    Public Function AdvancedSearch(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal soundex As System.Nullable(Of Boolean), ByVal [alias] As System.Nullable(Of Boolean), ByVal waitingList As System.Nullable(Of Boolean), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String) As TALMEBEX.Services.ClinicServices.BusinessObjects.FamilySearchNonSimpleDatasetEntity Implements IClinicServicesDataService.AdvancedSearch
        Return MyBase.Channel.AdvancedSearch(sessionId, FFLocalAgencyId, FFClinicId, soundex, [alias], waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber)
    End Function
    
    ''' <summary>
    ''' Async advanced search; argument order and meaning match AdvancedSearch exactly.
    ''' </summary>
    Public Function AdvancedSearchAsync(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal soundex As System.Nullable(Of Boolean), ByVal [alias] As System.Nullable(Of Boolean), ByVal waitingList As System.Nullable(Of Boolean), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.FamilySearchNonSimpleDatasetEntity) Implements IClinicServicesDataService.AdvancedSearchAsync
        Return MyBase.Channel.AdvancedSearchAsync(sessionId, FFLocalAgencyId, FFClinicId, soundex, [alias], waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber)
    End Function
    
    ''' <summary>
    ''' Shares the FamilySearchNonSimpleDatasetEntity result and most criteria with AdvancedSearch,
    ''' but has no alias flag and ends with a required Integer FFMemberID that can never be Nothing.
    ''' </summary>
    Public Function ParticipantSketchSearch(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal soundex As System.Nullable(Of Boolean), ByVal waitingList As System.Nullable(Of Boolean), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String, ByVal FFMemberID As Integer) As TALMEBEX.Services.ClinicServices.BusinessObjects.FamilySearchNonSimpleDatasetEntity Implements IClinicServicesDataService.ParticipantSketchSearch
        Return MyBase.Channel.ParticipantSketchSearch(sessionId, FFLocalAgencyId, FFClinicId, soundex, waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber, FFMemberID)
    End Function
    
    ''' <summary>
    ''' Async sketch search; FFMemberID is still mandatory.
    ''' </summary>
    Public Function ParticipantSketchSearchAsync(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal soundex As System.Nullable(Of Boolean), ByVal waitingList As System.Nullable(Of Boolean), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String, ByVal FFMemberID As Integer) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.FamilySearchNonSimpleDatasetEntity) Implements IClinicServicesDataService.ParticipantSketchSearchAsync
        Return MyBase.Channel.ParticipantSketchSearchAsync(sessionId, FFLocalAgencyId, FFClinicId, soundex, waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber, FFMemberID)
    End Function
    
    ''' <summary>
    ''' Returns RetParticipantSimpleSearchDatasetEntity rather than the family search type; the
    ''' three Integer ids are optional and oldParticipantId is a free String.
    ''' </summary>
    Public Function RetrieveParticipantSimpleSearch(ByVal sessionId As System.Guid, ByVal FFLocalAgencyID As System.Nullable(Of Integer), ByVal FFFamilyId As System.Nullable(Of Integer), ByVal FFMemberId As System.Nullable(Of Integer), ByVal oldParticipantId As String) As TALMEBEX.Services.ClinicServices.BusinessObjects.RetParticipantSimpleSearchDatasetEntity Implements IClinicServicesDataService.RetrieveParticipantSimpleSearch
        Return MyBase.Channel.RetrieveParticipantSimpleSearch(sessionId, FFLocalAgencyID, FFFamilyId, FFMemberId, oldParticipantId)
    End Function
    
    ''' <summary>
    ''' Async form of the participant simple search.
    ''' </summary>
    Public Function RetrieveParticipantSimpleSearchAsync(ByVal sessionId As System.Guid, ByVal FFLocalAgencyID As System.Nullable(Of Integer), ByVal FFFamilyId As System.Nullable(Of Integer), ByVal FFMemberId As System.Nullable(Of Integer), ByVal oldParticipantId As String) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.RetParticipantSimpleSearchDatasetEntity) Implements IClinicServicesDataService.RetrieveParticipantSimpleSearchAsync
        Return MyBase.Channel.RetrieveParticipantSimpleSearchAsync(sessionId, FFLocalAgencyID, FFFamilyId, FFMemberId, oldParticipantId)
    End Function
    
    ''' <summary>
    ''' Argument order differs from AdvancedSearch: currentFamilyId comes first, the names and
    ''' birthDate precede the soundex and alias flags, and zipCode, areaCode and phoneNumber come
    ''' last. Adjacent String parameters mean a misordered call still compiles.
    ''' </summary>
    Public Function RetrieveParticipantAdvancedSearch(ByVal sessionId As System.Guid, ByVal currentFamilyId As System.Nullable(Of Integer), ByVal FFLocalAgencyID As System.Nullable(Of Integer), ByVal FFClinicID As System.Nullable(Of Integer), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal useSoundexSearch As System.Nullable(Of Boolean), ByVal aliasName As System.Nullable(Of Boolean), ByVal zipCode As String, ByVal areaCode As String, ByVal phoneNumber As String) As TALMEBEX.Services.ClinicServices.BusinessObjects.RetParticipantAdvSearchDatasetEntity Implements IClinicServicesDataService.RetrieveParticipantAdvancedSearch
        Return MyBase.Channel.RetrieveParticipantAdvancedSearch(sessionId, currentFamilyId, FFLocalAgencyID, FFClinicID, lastName, firstName, birthDate, useSoundexSearch, aliasName, zipCode, areaCode, phoneNumber)
    End Function
    
    ''' <summary>
    ''' Async participant advanced search with the same ordering as its blocking twin.
    ''' </summary>
    Public Function RetrieveParticipantAdvancedSearchAsync(ByVal sessionId As System.Guid, ByVal currentFamilyId As System.Nullable(Of Integer), ByVal FFLocalAgencyID As System.Nullable(Of Integer), ByVal FFClinicID As System.Nullable(Of Integer), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal useSoundexSearch As System.Nullable(Of Boolean), ByVal aliasName As System.Nullable(Of Boolean), ByVal zipCode As String, ByVal areaCode As String, ByVal phoneNumber As String) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.RetParticipantAdvSearchDatasetEntity) Implements IClinicServicesDataService.RetrieveParticipantAdvancedSearchAsync
        Return MyBase.Channel.RetrieveParticipantAdvancedSearchAsync(sessionId, currentFamilyId, FFLocalAgencyID, FFClinicID, lastName, firstName, birthDate, useSoundexSearch, aliasName, zipCode, areaCode, phoneNumber)
    End Function
    
    ''' <summary>
    ''' birthDate here is Nullable(Of Date) rather than a String, and disonnected, firstNameWild and
    ''' lastNameWild are plain Booleans that must always be supplied.
    ''' </summary>
    Public Function DualParticipantSearch(ByVal sessionId As System.Guid, ByVal disonnected As Boolean, ByVal firstName As String, ByVal firstNameWild As Boolean, ByVal lastName As String, ByVal lastNameWild As Boolean, ByVal sex As String, ByVal birthDate As System.Nullable(Of Date)) As TALMEBEX.Services.ClinicServices.BusinessObjects.DualParticipantSearchDatasetEntity Implements IClinicServicesDataService.DualParticipantSearch
        Return MyBase.Channel.DualParticipantSearch(sessionId, disonnected, firstName, firstNameWild, lastName, lastNameWild, sex, birthDate)
    End Function
    
    ''' <summary>
    ''' Async dual search; a Date value or Nothing is forwarded for birthDate.
    ''' </summary>
    Public Function DualParticipantSearchAsync(ByVal sessionId As System.Guid, ByVal disonnected As Boolean, ByVal firstName As String, ByVal firstNameWild As Boolean, ByVal lastName As String, ByVal lastNameWild As Boolean, ByVal sex As String, ByVal birthDate As System.Nullable(Of Date)) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.DualParticipantSearchDatasetEntity) Implements IClinicServicesDataService.DualParticipantSearchAsync
        Return MyBase.Channel.DualParticipantSearchAsync(sessionId, disonnected, firstName, firstNameWild, lastName, lastNameWild, sex, birthDate)
    End Function
    
    ''' <summary>
    ''' soundex, BFPCNotAssigned and BFPCRecentlyAssigned are plain Booleans here, so a value is
    ''' always sent; BFPCAssignmentSearch takes the same flags as Nullable(Of Boolean).
    ''' </summary>
    Public Function BFPCCaseloadSearch(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal soundex As Boolean, ByVal lastName As String, ByVal firstName As String, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean, ByVal BFPCRecentlyAssigned As Boolean, ByVal WICStatusCd As String) As TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCCaseloadSearchDatasetEntity Implements IClinicServicesDataService.BFPCCaseloadSearch
        Return MyBase.Channel.BFPCCaseloadSearch(sessionId, FFLocalAgencyId, FFClinicId, soundex, lastName, firstName, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
    End Function
    
    ''' <summary>
    ''' Async caseload search with the same non-nullable flags.
    ''' </summary>
    Public Function BFPCCaseloadSearchAsync(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal soundex As Boolean, ByVal lastName As String, ByVal firstName As String, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean, ByVal BFPCRecentlyAssigned As Boolean, ByVal WICStatusCd As String) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCCaseloadSearchDatasetEntity) Implements IClinicServicesDataService.BFPCCaseloadSearchAsync
        Return MyBase.Channel.BFPCCaseloadSearchAsync(sessionId, FFLocalAgencyId, FFClinicId, soundex, lastName, firstName, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
    End Function
    
    ''' <summary>
    ''' Same criteria as BFPCCaseloadSearch except the participant names, and its three flags are
    ''' Nullable, so Nothing can be sent instead of False.
    ''' </summary>
    Public Function BFPCAssignmentSearch(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal soundex As System.Nullable(Of Boolean), ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As System.Nullable(Of Boolean), ByVal BFPCRecentlyAssigned As System.Nullable(Of Boolean), ByVal WICStatusCd As String) As TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCAssignmentSearchDatasetEntity Implements IClinicServicesDataService.BFPCAssignmentSearch
        Return MyBase.Channel.BFPCAssignmentSearch(sessionId, FFLocalAgencyId, FFClinicId, soundex, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
    End Function
    
    ''' <summary>
    ''' Async assignment search; Nothing remains possible for each of the three flags.
    ''' </summary>
    Public Function BFPCAssignmentSearchAsync(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal soundex As System.Nullable(Of Boolean), ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As System.Nullable(Of Boolean), ByVal BFPCRecentlyAssigned As System.Nullable(Of Boolean), ByVal WICStatusCd As String) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCAssignmentSearchDatasetEntity) Implements IClinicServicesDataService.BFPCAssignmentSearchAsync
        Return MyBase.Channel.BFPCAssignmentSearchAsync(sessionId, FFLocalAgencyId, FFClinicId, soundex, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd)
    End Function
    
    ''' <summary>
    ''' effStartDate and effEndDate are Strings, so the client performs no date parsing and no
    ''' start-before-end check; priority may be Nothing.
    ''' </summary>
    Public Function WaitingListSearch(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal category As String, ByVal priority As System.Nullable(Of Integer), ByVal effStartDate As String, ByVal effEndDate As String) As TALMEBEX.Services.ClinicServices.BusinessObjects.WaitingListSearchDatasetEntity Implements IClinicServicesDataService.WaitingListSearch
        Return MyBase.Channel.WaitingListSearch(sessionId, FFLocalAgencyId, FFClinicId, category, priority, effStartDate, effEndDate)
    End Function
    
    ''' <summary>
    ''' Async waiting list search; the date strings are forwarded exactly as typed.
    ''' </summary>
    Public Function WaitingListSearchAsync(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal category As String, ByVal priority As System.Nullable(Of Integer), ByVal effStartDate As String, ByVal effEndDate As String) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.WaitingListSearchDatasetEntity) Implements IClinicServicesDataService.WaitingListSearchAsync
        Return MyBase.Channel.WaitingListSearchAsync(sessionId, FFLocalAgencyId, FFClinicId, category, priority, effStartDate, effEndDate)
    End Function
    
    ''' <summary>
    ''' The narrowest search here: apart from the session, it sends only an optional FFLocalAgencyId
    ''' and the investigatorTypeCode String.
    ''' </summary>
    Public Function InvestigatorFamilySearch(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal investigatorTypeCode As String) As TALMEBEX.Services.ClinicServices.BusinessObjects.InvestigatorFamilySearchDatasetEntity Implements IClinicServicesDataService.InvestigatorFamilySearch
        Return MyBase.Channel.InvestigatorFamilySearch(sessionId, FFLocalAgencyId, investigatorTypeCode)
    End Function
    
    ''' <summary>
    ''' Async investigator search; like every other method, it goes straight to the shared channel.
    ''' </summary>
    Public Function InvestigatorFamilySearchAsync(ByVal sessionId As System.Guid, ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal investigatorTypeCode As String) As System.Threading.Tasks.Task(Of TALMEBEX.Services.ClinicServices.BusinessObjects.InvestigatorFamilySearchDatasetEntity) Implements IClinicServicesDataService.InvestigatorFamilySearchAsync
        Return MyBase.Channel.InvestigatorFamilySearchAsync(sessionId, FFLocalAgencyId, investigatorTypeCode)
    End Function
End Class
