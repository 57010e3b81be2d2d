' Declares the client-side WCF service contract through which the program calls a remote clinic
' data service. It covers loading and saving benefit families, rosters, certification snapshots,
' EBT cards and manual FI datasets, and it offers a set of search operations. Each operation
' appears twice: a blocking member and a Task-returning member with the same Action, and WCF binds
' both to one wire operation, so callers can choose either without any change on the service side.
' Most calls carry a session Guid first, but the save members that take an entity carry none.
' Results come back as dataset entity types from the business objects namespace, and service
' errors come back as TALMEBEXServiceException faults.
Option Strict On
Option Explicit On

Imports TALMEBEX.Services.Base.BusinessObjects
Imports System.ServiceModel


''' <summary>
''' ConfigurationName makes client endpoint configuration look up this contract by the short name
''' IClinicServicesDataService, not by the namespace-qualified type name, so moving the interface to
''' another namespace leaves that lookup intact. The ServiceContract sets no Namespace, so the
''' default tempuri.org namespace applies. Messages are recognised by the Action URIs and by the
''' method and parameter names below, which is why those names must stay exactly as written. Option
''' Strict On above forbids implicit narrowing, so callers must convert explicitly, for example a
''' Long into an Integer? argument.
''' </summary>
<System.CodeDom.Compiler.GeneratedCode("System.ServiceModel", "4.0.0.0")> _
<ServiceContract(ConfigurationName:="IClinicServicesDataService")> _
Public Interface IClinicServicesDataService

    ''' <summary>
    ''' Parameters travel as message body elements named after the parameters, so renaming Id or
    ''' isEBTState changes what the service receives. A TALMEBEXServiceException raised by the
    ''' service reaches the client as FaultException(Of TALMEBEXServiceException). It is matched
    ''' through the fault Action, Name and Namespace declared here.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetLightBenefitFamily", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetLightBenefitFamilyResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetLightBenefitFamilyTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetLightBenefitFamily(ByVal sessionId As Guid, ByVal Id As Guid, ByVal isEBTState As Boolean) As LightBenefitFamilyDatasetEntity

    ''' <summary>
    ''' WCF drops the Async suffix when it derives the operation name, and the Action equals the one
    ''' above, so this is the task-based form of the same operation, not a second one. It declares
    ''' no FaultContract of its own. Awaiting it yields the same entity type that the blocking call
    ''' returns.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetLightBenefitFamily", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetLightBenefitFamilyResponse")> _
    Function GetLightBenefitFamilyAsync(ByVal sessionId As Guid, ByVal Id As Guid, ByVal isEBTState As Boolean) As Task(Of LightBenefitFamilyDatasetEntity)

    ''' <summary>
    ''' The three Boolean switches appear in this same order on GetBenefitFamilyByFFFamilyId,
    ''' SaveBenefitFamily and RetrieveParticipants, so code that loads a family and later saves it
    ''' can pass one consistent trio. Because they are plain Boolean, any switch the caller leaves
    ''' unset is sent as False rather than omitted.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetBenefitFamilyById", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetBenefitFamilyByIdResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetBenefitFamilyByIdTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetBenefitFamilyById(ByVal sessionId As Guid, ByVal id As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity

    ''' <summary>
    ''' The calling thread is not blocked while the reply is pending, and a fault surfaces only when
    ''' the Task is awaited, not at the moment of the call.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetBenefitFamilyById", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetBenefitFamilyByIdResponse")> _
    Function GetBenefitFamilyByIdAsync(ByVal sessionId As Guid, ByVal id As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As Task(Of BenefitFamilyDatasetEntity)

    ''' <summary>
    ''' This returns the same entity type and takes the same three switches as GetBenefitFamilyById,
    ''' but it locates the family by an Integer FFFamilyId instead of a Guid. A caller that holds
    ''' only one kind of key picks the matching lookup.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetBenefitFamilyByFFFamilyId", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetBenefitFamilyByFFFamilyIdResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetBenefitFamilyByFFFamilyIdTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetBenefitFamilyByFFFamilyId(ByVal sessionId As Guid, ByVal FFFamilyId As Integer, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity

    ''' <summary>
    ''' This is the task-based twin of the Integer-keyed lookup. Awaiting it gives the same
    ''' BenefitFamilyDatasetEntity, and the Boolean switches are sent exactly as passed.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetBenefitFamilyByFFFamilyId", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetBenefitFamilyByFFFamilyIdResponse")> _
    Function GetBenefitFamilyByFFFamilyIdAsync(ByVal sessionId As Guid, ByVal FFFamilyId As Integer, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As Task(Of BenefitFamilyDatasetEntity)

    ''' <summary>
    ''' The family roster is keyed by a clinic Guid, and the returned FamilyRosterDatasetEntity is
    ''' the same type that SaveRosterFamilyIds accepts and returns, so a read, change and save cycle
    ''' runs through this pair. A default clinicId is sent as Guid.Empty, since Guid is not nullable
    ''' here.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetRosterFamilyIds", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetRosterFamilyIdsResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetRosterFamilyIdsTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetRosterFamilyIds(ByVal sessionId As Guid, ByVal clinicId As Guid) As FamilyRosterDatasetEntity

    ''' <summary>
    ''' This is the awaitable form of the family roster read. It has the same clinic Guid key and
    ''' the same result type.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetRosterFamilyIds", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetRosterFamilyIdsResponse")> _
    Function GetRosterFamilyIdsAsync(ByVal sessionId As Guid, ByVal clinicId As Guid) As Task(Of FamilyRosterDatasetEntity)

    ''' <summary>
    ''' This is the member roster counterpart of GetRosterFamilyIds. Its MemberRosterDatasetEntity
    ''' is the type that SaveRosterMembersIds takes and returns.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetRosterMemberIds", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetRosterMemberIdsResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetRosterMemberIdsTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetRosterMemberIds(ByVal sessionId As Guid, ByVal clinicId As Guid) As MemberRosterDatasetEntity

    ''' <summary>
    ''' This is the task-based member roster read. The Task result is the MemberRosterDatasetEntity
    ''' that the blocking member returns.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetRosterMemberIds", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetRosterMemberIdsResponse")> _
    Function GetRosterMemberIdsAsync(ByVal sessionId As Guid, ByVal clinicId As Guid) As Task(Of MemberRosterDatasetEntity)

    ''' <summary>
    ''' The snapshot is looked up by a family member Guid. The returned
    ''' CertificationSnapshotDataSetEntity is the type SaveCertificationSnapshot expects, so an
    ''' edited snapshot can be sent straight back.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetCertificationSnapshotByFamilyMemberId", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetCertificationSnapshotByFamilyMemberIdResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetCertificationSnapshotByFamilyMemberIdTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetCertificationSnapshotByFamilyMemberId(ByVal sessionId As Guid, ByVal familyMemberId As Guid) As CertificationSnapshotDataSetEntity

    ''' <summary>
    ''' This is the awaitable snapshot read. The familyMemberId is serialized under that exact
    ''' element name.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetCertificationSnapshotByFamilyMemberId", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetCertificationSnapshotByFamilyMemberIdResponse")> _
    Function GetCertificationSnapshotByFamilyMemberIdAsync(ByVal sessionId As Guid, ByVal familyMemberId As Guid) As Task(Of CertificationSnapshotDataSetEntity)

    ''' <summary>
    ''' Unlike most lookups here, the member key is an Integer FFMemberId rather than a Guid, so a
    ''' caller holding a member Guid cannot use this operation directly.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetStatewideListByFFMemberId", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetStatewideListByFFMemberIdResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetStatewideListByFFMemberIdTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetStatewideListByFFMemberId(ByVal sessionId As Guid, ByVal FFMemberId As Integer) As StatewideListDataSetEntity

    ''' <summary>
    ''' This is the task-based statewide list read. Its Integer key and its result type match the
    ''' blocking member.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetStatewideListByFFMemberId", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetStatewideListByFFMemberIdResponse")> _
    Function GetStatewideListByFFMemberIdAsync(ByVal sessionId As Guid, ByVal FFMemberId As Integer) As Task(Of StatewideListDataSetEntity)

    ''' <summary>
    ''' The card number is a Decimal, so it is sent as a number: leading zeros cannot be
    ''' represented, and any formatting such as spaces has to be stripped before parsing. Option
    ''' Strict On means a String card number must be converted explicitly, for example with
    ''' Decimal.Parse, before the call.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetEBTCardByCardNumber", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetEBTCardByCardNumberResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetEBTCardByCardNumberTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetEBTCardByCardNumber(ByVal sessionId As Guid, ByVal cardNumber As Decimal) As EBTCardDataSetEntity

    ''' <summary>
    ''' This is the awaitable single-card lookup. The Decimal key is sent unchanged.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetEBTCardByCardNumber", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetEBTCardByCardNumberResponse")> _
    Function GetEBTCardByCardNumberAsync(ByVal sessionId As Guid, ByVal cardNumber As Decimal) As Task(Of EBTCardDataSetEntity)

    ''' <summary>
    ''' One request carries two card numbers, and the reply is a single EBTCardDataSetEntity rather
    ''' than one entity per number. The caller reads both outcomes from that one dataset. It is the
    ''' same result type SaveEBTCard accepts.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetEBTCardByCardNumbers", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetEBTCardByCardNumbersResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetEBTCardByCardNumbersTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetEBTCardByCardNumbers(ByVal sessionId As Guid, ByVal cardNumber1 As Decimal, ByVal cardNumber2 As Decimal) As EBTCardDataSetEntity

    ''' <summary>
    ''' This is the task-based two-card lookup. The order of cardNumber1 and cardNumber2 is
    ''' preserved as two separate message elements.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetEBTCardByCardNumbers", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetEBTCardByCardNumbersResponse")> _
    Function GetEBTCardByCardNumbersAsync(ByVal sessionId As Guid, ByVal cardNumber1 As Decimal, ByVal cardNumber2 As Decimal) As Task(Of EBTCardDataSetEntity)

    ''' <summary>
    ''' FINumbers is one String parameter, not an array, so the caller builds that string itself.
    ''' Nothing and an empty string serialize differently, so the service receives them as different
    ''' messages. The result type is the same one SaveManualFI takes.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetManualFIDatasetByFINumbers", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetManualFIDatasetByFINumbersResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetManualFIDatasetByFINumbersTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetManualFIDatasetByFINumbers(ByVal sessionId As Guid, ByVal FINumbers As String) As ManualFIDataSetEntity

    ''' <summary>
    ''' This is the awaitable manual FI read. The FINumbers string is passed through as given.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetManualFIDatasetByFINumbers", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetManualFIDatasetByFINumbersResponse")> _
    Function GetManualFIDatasetByFINumbersAsync(ByVal sessionId As Guid, ByVal FINumbers As String) As Task(Of ManualFIDataSetEntity)

    ''' <summary>
    ''' LA_ID, clinicID and stfpID are Guid?, so any of them may be Nothing, which is sent as a nil
    ''' element rather than as Guid.Empty. economicUnitNumber is a String here but a Long in
    ''' GetClinicIdByEconmicUnitNumber and a Long? in SimpleSearch, so a caller moving one value
    ''' between these calls must convert it.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetBenefitsAvailable", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetBenefitsAvailableResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetBenefitsAvailableTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetBenefitsAvailable(ByVal sessionId As Guid, ByVal LA_ID As Guid?, ByVal clinicID As Guid?, ByVal stfpID As Guid?, ByVal economicUnitNumber As String) As BenefitsAvailableDataSetEntity

    ''' <summary>
    ''' This is the task-based benefits query. Nullable Guids that are left as Nothing still travel
    ''' as nil elements.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetBenefitsAvailable", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetBenefitsAvailableResponse")> _
    Function GetBenefitsAvailableAsync(ByVal sessionId As Guid, ByVal LA_ID As Guid?, ByVal clinicID As Guid?, ByVal stfpID As Guid?, ByVal economicUnitNumber As String) As Task(Of BenefitsAvailableDataSetEntity)

    ''' <summary>
    ''' The reply is Guid?, so it can carry no value. Check HasValue before reading Value, because
    ''' reading Value on an empty Nullable throws InvalidOperationException. The Action URI and
    ''' method name must match the service's published names character for character, so they stay
    ''' as written.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetClinicIdByEconmicUnitNumber", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetClinicIdByEconmicUnitNumberResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetClinicIdByEconmicUnitNumberTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetClinicIdByEconmicUnitNumber(ByVal sessionId As Guid, ByVal economicUnitNumber As Long) As Guid?

    ''' <summary>
    ''' The awaited result is also a Guid? and may be Nothing, so the same HasValue check applies
    ''' after the await.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetClinicIdByEconmicUnitNumber", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetClinicIdByEconmicUnitNumberResponse")> _
    Function GetClinicIdByEconmicUnitNumberAsync(ByVal sessionId As Guid, ByVal economicUnitNumber As Long) As Task(Of Guid?)

    ''' <summary>
    ''' This fetches a scanned document by its Guid. The whole document comes back inside a
    ''' ScannedDocumentDatasetEntity in a single reply message.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetScannedDocument", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetScannedDocumentResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/GetScannedDocumentTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function GetScannedDocument(ByVal sessionId As Guid, ByVal id As Guid) As ScannedDocumentDatasetEntity

    ''' <summary>
    ''' This is the awaitable document fetch, useful for keeping a UI thread free while a large
    ''' reply downloads.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/GetScannedDocument", ReplyAction:="http://tempuri.org/IClinicServicesDataService/GetScannedDocumentResponse")> _
    Function GetScannedDocumentAsync(ByVal sessionId As Guid, ByVal id As Guid) As Task(Of ScannedDocumentDatasetEntity)

    ''' <summary>
    ''' There is no session parameter, so anything the service needs beyond the three switches must
    ''' travel inside the entity. The entity is serialized on send and the reply is deserialized
    ''' into a new object, so changes the service makes appear only in the returned instance.
    ''' Continue working with the return value, not with the argument.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveBenefitFamily", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveBenefitFamilyResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/SaveBenefitFamilyTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SaveBenefitFamily(ByVal entity As BenefitFamilyDatasetEntity, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity

    ''' <summary>
    ''' This is the task-based save. Awaiting it yields the new entity instance built from the
    ''' reply, separate from the one passed in.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveBenefitFamily", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveBenefitFamilyResponse")> _
    Function SaveBenefitFamilyAsync(ByVal entity As BenefitFamilyDatasetEntity, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As Task(Of BenefitFamilyDatasetEntity)

    ''' <summary>
    ''' The current family entity goes along with FFMemberIds as one String, a required StfpId (a
    ''' default value is sent as Guid.Empty) and the usual three switches. The answer is a fresh
    ''' BenefitFamilyDatasetEntity, so the returned object, not the argument, holds whatever the
    ''' service changed.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipants", ReplyAction:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantsResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantsTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function RetrieveParticipants(ByVal entity As BenefitFamilyDatasetEntity, ByVal FFMemberIds As String, ByVal StfpId As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity

    ''' <summary>
    ''' This is the awaitable participant retrieval. Its parameter order and its names must match
    ''' the blocking member, because both map to one operation.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipants", ReplyAction:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantsResponse")> _
    Function RetrieveParticipantsAsync(ByVal entity As BenefitFamilyDatasetEntity, ByVal FFMemberIds As String, ByVal StfpId As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As Task(Of BenefitFamilyDatasetEntity)

    ''' <summary>
    ''' The clinicId comes first and the entity second, and there is no session Guid, unlike the
    ''' roster reads, which put sessionId before clinicId. The returned roster is a new deserialized
    ''' instance, to be used in place of the argument.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveRosterFamilyIds", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveRosterFamilyIdsResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/SaveRosterFamilyIdsTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SaveRosterFamilyIds(ByVal clinicId As Guid, ByVal entity As FamilyRosterDatasetEntity) As FamilyRosterDatasetEntity

    ''' <summary>
    ''' This is the task-based family roster save. The returned FamilyRosterDatasetEntity arrives
    ''' when the Task completes.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveRosterFamilyIds", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveRosterFamilyIdsResponse")> _
    Function SaveRosterFamilyIdsAsync(ByVal clinicId As Guid, ByVal entity As FamilyRosterDatasetEntity) As Task(Of FamilyRosterDatasetEntity)

    ''' <summary>
    ''' The save is named SaveRosterMembersIds while the read is GetRosterMemberIds. Each name
    ''' matches its own Action URI, so a text search for one spelling will miss the other.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveRosterMembersIds", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveRosterMembersIdsResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/SaveRosterMembersIdsTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SaveRosterMembersIds(ByVal clinicId As Guid, ByVal entity As MemberRosterDatasetEntity) As MemberRosterDatasetEntity

    ''' <summary>
    ''' This is the awaitable member roster save, with the same clinicId-then-entity order as the
    ''' blocking form.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveRosterMembersIds", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveRosterMembersIdsResponse")> _
    Function SaveRosterMembersIdsAsync(ByVal clinicId As Guid, ByVal entity As MemberRosterDatasetEntity) As Task(Of MemberRosterDatasetEntity)

    ''' <summary>
    ''' This is a Sub but not one-way: it has a ReplyAction, so the caller blocks until the service
    ''' replies, and a TALMEBEXServiceException fault reaches the caller. Passing Nothing and
    ''' passing an empty array serialize differently, so the service receives them as different
    ''' messages.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/WaitingListUpdate", ReplyAction:="http://tempuri.org/IClinicServicesDataService/WaitingListUpdateResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/WaitingListUpdateTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Sub WaitingListUpdate(ByVal sessionId As Guid, ByVal waitingListUpdates() As WaitingListUpdateParticipant, ByVal StfpId As Guid)

    ''' <summary>
    ''' The non-generic Task completes when the service's empty reply arrives, so awaiting it
    ''' confirms that the update was processed. A declared fault is thrown at the await.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/WaitingListUpdate", ReplyAction:="http://tempuri.org/IClinicServicesDataService/WaitingListUpdateResponse")> _
    Function WaitingListUpdateAsync(ByVal sessionId As Guid, ByVal waitingListUpdates() As WaitingListUpdateParticipant, ByVal StfpId As Guid) As Task

    ''' <summary>
    ''' Inside this interface the bare name BFPCAssignment resolves to this Sub, so the parameter
    ''' type is spelled from Global to reach the business object class of the same name. Parameter
    ''' names become message element names, so sesionId stays spelled as it is. Like
    ''' WaitingListUpdate, this call has a ReplyAction and blocks until the reply arrives.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/BFPCAssignment", ReplyAction:="http://tempuri.org/IClinicServicesDataService/BFPCAssignmentResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/BFPCAssignmentTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Sub BFPCAssignment(ByVal sesionId As Guid, ByVal BFPCAssignments() As Global.TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCAssignment, ByVal StfpId As Guid)

    ''' <summary>
    ''' Here too the Global prefix is needed to name the class instead of the method. The Task
    ''' completes on the reply and carries no value.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/BFPCAssignment", ReplyAction:="http://tempuri.org/IClinicServicesDataService/BFPCAssignmentResponse")> _
    Function BFPCAssignmentAsync(ByVal sesionId As Guid, ByVal BFPCAssignments() As Global.TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCAssignment, ByVal StfpId As Guid) As Task

    ''' <summary>
    ''' Only the entity is sent. The reply is deserialized into a new
    ''' CertificationSnapshotDataSetEntity, and later edits should be made on that instance.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveCertificationSnapshot", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveCertificationSnapshotResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/SaveCertificationSnapshotTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SaveCertificationSnapshot(ByVal entity As CertificationSnapshotDataSetEntity) As CertificationSnapshotDataSetEntity

    ''' <summary>
    ''' This is the task-based snapshot save. The awaited value is the service's copy of the
    ''' snapshot.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveCertificationSnapshot", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveCertificationSnapshotResponse")> _
    Function SaveCertificationSnapshotAsync(ByVal entity As CertificationSnapshotDataSetEntity) As Task(Of CertificationSnapshotDataSetEntity)

    ''' <summary>
    ''' This save takes and returns the same EBTCardDataSetEntity that both card lookups produce, so
    ''' a looked-up card can be modified and sent back.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveEBTCard", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveEBTCardResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/SaveEBTCardTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SaveEBTCard(ByVal entity As EBTCardDataSetEntity) As EBTCardDataSetEntity

    ''' <summary>
    ''' This is the awaitable card save. No session Guid is sent, just as with the blocking form.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveEBTCard", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveEBTCardResponse")> _
    Function SaveEBTCardAsync(ByVal entity As EBTCardDataSetEntity) As Task(Of EBTCardDataSetEntity)

    ''' <summary>
    ''' This takes and returns the ManualFIDataSetEntity that GetManualFIDatasetByFINumbers
    ''' produces. It sends no session Guid, and callers should use the returned instance.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveManualFI", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveManualFIResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/SaveManualFIMPSCServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SaveManualFI(ByVal entity As ManualFIDataSetEntity) As ManualFIDataSetEntity

    ''' <summary>
    ''' This is the task-based manual FI save. The reply entity is available once the Task
    ''' completes.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SaveManualFI", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SaveManualFIResponse")> _
    Function SaveManualFIAsync(ByVal entity As ManualFIDataSetEntity) As Task(Of ManualFIDataSetEntity)

    ''' <summary>
    ''' benefitFamilyId is a required Guid, while stfpID is Guid? and may be Nothing, which is sent
    ''' as nil. Although it is a Sub, the call waits for the ReplyAction response, so a service
    ''' fault is raised here in the caller.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/UpdateAppointmentForTodayToSeen", ReplyAction:="http://tempuri.org/IClinicServicesDataService/UpdateAppointmentForTodayToSeenResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/UpdateAppointmentForTodayToSeenTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Sub UpdateAppointmentForTodayToSeen(ByVal sessionId As Guid, ByVal benefitFamilyId As Guid, ByVal stfpID As Guid?)

    ''' <summary>
    ''' This is the awaitable appointment update. The Task carries no result and faults at the
    ''' await.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/UpdateAppointmentForTodayToSeen", ReplyAction:="http://tempuri.org/IClinicServicesDataService/UpdateAppointmentForTodayToSeenResponse")> _
    Function UpdateAppointmentForTodayToSeenAsync(ByVal sessionId As Guid, ByVal benefitFamilyId As Guid, ByVal stfpID As Guid?) As Task

#Region "Simple Search"
    ''' <summary>
    ''' Every key except sessionId is nullable or a String, so the caller fills in only the
    ''' identifiers it has and leaves the rest as Nothing, and each Nothing goes out as a nil
    ''' element. FFFamilyId, EbtCardNumber and economicUnitNumber are nullable forms of the Integer,
    ''' Decimal and Long keys used by the direct lookups.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SimpleSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SimpleSearchResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/SimpleSearchTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function SimpleSearch(ByVal sessionId As Guid, ByVal FFFamilyId As Integer?, ByVal FFMemberId As Integer?, ByVal oldMemberId As String, ByVal FINumber As String, ByVal FmgsYear As String, ByVal checkNumber As Integer?, ByVal EbtCardNumber As Decimal?, ByVal economicUnitNumber As Long?) As FamilySearchDatasetEntity

    ''' <summary>
    ''' This is the task-based simple search. Nine arguments in the same order as the blocking form
    ''' map to one operation.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/SimpleSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/SimpleSearchResponse")> _
    Function SimpleSearchAsync(ByVal sessionId As Guid, ByVal FFFamilyId As Integer?, ByVal FFMemberId As Integer?, ByVal oldMemberId As String, ByVal FINumber As String, ByVal FmgsYear As String, ByVal checkNumber As Integer?, ByVal EbtCardNumber As Decimal?, ByVal economicUnitNumber As Long?) As Task(Of FamilySearchDatasetEntity)
#End Region

#Region "Advanced Search"
    ''' <summary>
    ''' The brackets let the VB keyword Alias serve as a parameter name, and the message element is
    ''' still called alias. soundex, alias and waitingList are Boolean?, so each can be True, False
    ''' or Nothing. Birth date, zip and phone parts are plain Strings, so no date or number parsing
    ''' happens on the client.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/AdvancedSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/AdvancedSearchResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/AdvancedSearchTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function AdvancedSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal [alias] As Boolean?, ByVal waitingList As Boolean?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String) As FamilySearchNonSimpleDatasetEntity

    ''' <summary>
    ''' This is the awaitable advanced search. It returns the same
    ''' FamilySearchNonSimpleDatasetEntity that ParticipantSketchSearch returns.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/AdvancedSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/AdvancedSearchResponse")> _
    Function AdvancedSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal [alias] As Boolean?, ByVal waitingList As Boolean?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String) As Task(Of FamilySearchNonSimpleDatasetEntity)
#End Region

#Region "Participant Sketch Search"
    ''' <summary>
    ''' The shape matches AdvancedSearch without the alias flag, plus FFMemberID. Because FFMemberID
    ''' is a plain Integer, it is always sent, and leaving it unset sends 0 rather than nil.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/ParticipantSketchSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/ParticipantSketchSearchResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/ParticipantSketchSearchTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function ParticipantSketchSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal waitingList As Boolean?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String, ByVal FFMemberID As Integer) As FamilySearchNonSimpleDatasetEntity

    ''' <summary>
    ''' This is the task-based sketch search. The trailing Integer FFMemberID is sent even when it
    ''' is 0.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/ParticipantSketchSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/ParticipantSketchSearchResponse")> _
    Function ParticipantSketchSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal waitingList As Boolean?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String, ByVal FFMemberID As Integer) As Task(Of FamilySearchNonSimpleDatasetEntity)
#End Region

#Region "Participant Search"
    ''' <summary>
    ''' This uses FFLocalAgencyID with a capital ID where other searches use FFLocalAgencyId, and
    ''' oldParticipantId where SimpleSearch uses oldMemberId. These names are element names on the
    ''' wire, so each must stay as declared for its own operation.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantSimpleSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantSimpleSearchResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantSimpleSearchTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function RetrieveParticipantSimpleSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyID As Integer?, ByVal FFFamilyId As Integer?, ByVal FFMemberId As Integer?, ByVal oldParticipantId As String) As RetParticipantSimpleSearchDatasetEntity

    ''' <summary>
    ''' This is the awaitable participant simple search. It has the same nullable keys and the same
    ''' RetParticipantSimpleSearchDatasetEntity result.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantSimpleSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantSimpleSearchResponse")> _
    Function RetrieveParticipantSimpleSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyID As Integer?, ByVal FFFamilyId As Integer?, ByVal FFMemberId As Integer?, ByVal oldParticipantId As String) As Task(Of RetParticipantSimpleSearchDatasetEntity)

    ''' <summary>
    ''' The soundex and alias options are named useSoundexSearch and aliasName here, not soundex and
    ''' alias as in AdvancedSearch, so the two operations send differently named elements.
    ''' currentFamilyId is Integer? and may be Nothing. The result is
    ''' RetParticipantAdvSearchDatasetEntity.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantAdvancedSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantAdvancedSearchResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantAdvancedSearchTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function RetrieveParticipantAdvancedSearch(ByVal sessionId As Guid, ByVal currentFamilyId As Integer?, ByVal FFLocalAgencyID As Integer?, ByVal FFClinicID As Integer?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal useSoundexSearch As Boolean?, ByVal aliasName As Boolean?, ByVal zipCode As String, ByVal areaCode As String, ByVal phoneNumber As String) As RetParticipantAdvSearchDatasetEntity

    ''' <summary>
    ''' This is the task-based participant advanced search. Its twelve parameters must keep this
    ''' order and these names to bind to the shared operation.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantAdvancedSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/RetrieveParticipantAdvancedSearchResponse")> _
    Function RetrieveParticipantAdvancedSearchAsync(ByVal sessionId As Guid, ByVal currentFamilyId As Integer?, ByVal FFLocalAgencyID As Integer?, ByVal FFClinicID As Integer?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal useSoundexSearch As Boolean?, ByVal aliasName As Boolean?, ByVal zipCode As String, ByVal areaCode As String, ByVal phoneNumber As String) As Task(Of RetParticipantAdvSearchDatasetEntity)
#End Region

#Region "Dual Participant Search"
    ''' <summary>
    ''' birthDate is Date? here, unlike the String dates in the other searches, so it is sent as an
    ''' XML dateTime, or as nil when Nothing. firstNameWild, lastNameWild and disonnected are plain
    ''' Boolean and default to False. disonnected keeps its spelling because it names a message
    ''' element.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/DualParticipantSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/DualParticipantSearchResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/DualParticipantSearchTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function DualParticipantSearch(ByVal sessionId As Guid, ByVal disonnected As Boolean, ByVal firstName As String, ByVal firstNameWild As Boolean, ByVal lastName As String, ByVal lastNameWild As Boolean, ByVal sex As String, ByVal birthDate As Date?) As DualParticipantSearchDatasetEntity

    ''' <summary>
    ''' This is the awaitable dual search. The nullable birthDate is serialized the same way as in
    ''' the blocking call.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/DualParticipantSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/DualParticipantSearchResponse")> _
    Function DualParticipantSearchAsync(ByVal sessionId As Guid, ByVal disonnected As Boolean, ByVal firstName As String, ByVal firstNameWild As Boolean, ByVal lastName As String, ByVal lastNameWild As Boolean, ByVal sex As String, ByVal birthDate As Date?) As Task(Of DualParticipantSearchDatasetEntity)
#End Region

#Region "BFPC Caseload Search"
    ''' <summary>
    ''' soundex, BFPCNotAssigned and BFPCRecentlyAssigned are plain Boolean here, so they are always
    ''' sent and default to False. BFPCAssignmentSearch takes Boolean? for the same names, so code
    ''' sharing filters between the two must map Nothing to a concrete value before calling this
    ''' one.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/BFPCCaseloadSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/BFPCCaseloadSearchResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/BFPCCaseloadSearchTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function BFPCCaseloadSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean, ByVal lastName As String, ByVal firstName As String, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean, ByVal BFPCRecentlyAssigned As Boolean, ByVal WICStatusCd As String) As BFPCCaseloadSearchDatasetEntity

    ''' <summary>
    ''' This is the task-based caseload search. Its non-nullable flags mean every argument must be
    ''' supplied.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/BFPCCaseloadSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/BFPCCaseloadSearchResponse")> _
    Function BFPCCaseloadSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean, ByVal lastName As String, ByVal firstName As String, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean, ByVal BFPCRecentlyAssigned As Boolean, ByVal WICStatusCd As String) As Task(Of BFPCCaseloadSearchDatasetEntity)
#End Region

#Region "BFPC Assignment Search"
    ''' <summary>
    ''' Compared with BFPCCaseloadSearch, this drops the participant first and last names and makes
    ''' soundex and both BFPC flags nullable, so a filter can be left as Nothing instead of forced
    ''' to False.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/BFPCAssignmentSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/BFPCAssignmentSearchResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/BFPCAssignmentSearchTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function BFPCAssignmentSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean?, ByVal BFPCRecentlyAssigned As Boolean?, ByVal WICStatusCd As String) As BFPCAssignmentSearchDatasetEntity

    ''' <summary>
    ''' This is the awaitable assignment search. It returns BFPCAssignmentSearchDatasetEntity once
    ''' the reply arrives.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/BFPCAssignmentSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/BFPCAssignmentSearchResponse")> _
    Function BFPCAssignmentSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean?, ByVal BFPCRecentlyAssigned As Boolean?, ByVal WICStatusCd As String) As Task(Of BFPCAssignmentSearchDatasetEntity)
#End Region

#Region "Waiting List Search"
    ''' <summary>
    ''' priority is Integer? and the effective start and end dates are Strings, so a missing bound
    ''' can be passed as Nothing. Any date formatting is left to the caller, since no Date type is
    ''' involved.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/WaitingListSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/WaitingListSearchResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/WaitingListSearchTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function WaitingListSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal category As String, ByVal priority As Integer?, ByVal effStartDate As String, ByVal effEndDate As String) As WaitingListSearchDatasetEntity

    ''' <summary>
    ''' This is the task-based waiting list search, sending the same seven arguments in the same
    ''' order.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/WaitingListSearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/WaitingListSearchResponse")> _
    Function WaitingListSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal category As String, ByVal priority As Integer?, ByVal effStartDate As String, ByVal effEndDate As String) As Task(Of WaitingListSearchDatasetEntity)
#End Region

#Region "Investigator Family Search"
    ''' <summary>
    ''' The search is scoped by a nullable agency Integer and an investigator type code String. Both
    ''' may be Nothing, and each is then sent as a nil element.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/InvestigatorFamilySearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/InvestigatorFamilySearchResponse")> _
    <FaultContract(GetType(TALMEBEXServiceException), Action:="http://tempuri.org/IClinicServicesDataService/InvestigatorFamilySearchTALMEBEXServiceExceptionFault", Name:="TALMEBEXServiceException", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.Base.BusinessObjects")> _
    Function InvestigatorFamilySearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal investigatorTypeCode As String) As InvestigatorFamilySearchDatasetEntity

    ''' <summary>
    ''' This is the awaitable investigator search. The awaited value is the same
    ''' InvestigatorFamilySearchDatasetEntity that the blocking call returns.
    ''' </summary>
    <OperationContract(Action:="http://tempuri.org/IClinicServicesDataService/InvestigatorFamilySearch", ReplyAction:="http://tempuri.org/IClinicServicesDataService/InvestigatorFamilySearchResponse")> _
    Function InvestigatorFamilySearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal investigatorTypeCode As String) As Task(Of InvestigatorFamilySearchDatasetEntity)
#End Region

End Interface
