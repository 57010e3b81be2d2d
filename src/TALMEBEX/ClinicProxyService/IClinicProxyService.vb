' Declares the WCF service contract through which clients get, save and search clinic family data.
' Each operation exchanges a serialized dataset entity from the imported BusinessObjects
' namespace. Get operations load an entity by id or number. Save operations take an entity; some
' return the service's copy, and the rest are Subs. Search operations take optional criteria and
' return a result-set entity. Because this interface alone defines the wire contract, renaming an
' operation or changing a parameter or return type changes what every client proxy must send and
' expect.
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Imports System.ServiceModel

Namespace Global.TALMEBEX.ClinicProxyService
    ''' <summary>
    ''' Only members marked OperationContract are exposed. With no Name set here, the contract takes
    ''' the interface's name.
    ''' </summary>
    <ServiceContract()> _
    Public Interface IClinicProxyService


#Region "Family Methods"

#Region "Get Methods"
        ''' <summary>
        ''' The same isEBTState, isMergeUtility and isFarmersMarketState flags recur on the family
        ''' get, retrieve and save calls below. Each request carries its own flag values.
        ''' </summary>
        <OperationContract()> _
        Function GetLightBenefitFamily(ByVal id As Guid, ByVal isEBTState As Boolean) As LightBenefitFamilyDatasetEntity

        <OperationContract()> _
        Function GetBenefitFamilyById(ByVal id As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity

        <OperationContract()> _
        Function GetBenefitFamilyByFFFamilyId(ByVal FFFamilyId As Integer, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity

        <OperationContract()> _
        Function GetRosterFamilyIds(ByVal clinicId As Guid) As FamilyRosterDatasetEntity

        <OperationContract()> _
        Function GetRosterMemberIds(ByVal clinicId As Guid) As MemberRosterDatasetEntity

        <OperationContract()> _
        Function GetCertificationSnapshotByFamilyMemberId(ByVal familyMemberId As Guid) As CertificationSnapshotDataSetEntity

        <OperationContract()> _
        Function GetStatewideListByFFMemberId(ByVal FFMemberId As Integer) As StatewideListDataSetEntity

        ''' <summary>
        ''' Card numbers travel as Decimal, which keeps long numeric values exact where Double could
        ''' drop digits.
        ''' </summary>
        <OperationContract()> _
        Function GetEBTCardByCardNumber(ByVal cardNumber As Decimal) As EBTCardDataSetEntity

        ''' <summary>
        ''' WCF operation names must be unique within a contract. This overload therefore gets the
        ''' explicit name GetEBTCardByCardNumbers. Without it, both overloads would default to
        ''' GetEBTCardByCardNumber and the contract description could not be built.
        ''' </summary>
        <OperationContract(Name:="GetEBTCardByCardNumbers")> _
        Function GetEBTCardByCardNumber(ByVal cardNumber1 As Decimal, ByVal cardNumber2 As Decimal) As EBTCardDataSetEntity

        <OperationContract()> _
        Function GetManualFIByFINumbers(ByVal FINumbers As String) As ManualFIDataSetEntity

        ''' <summary>
        ''' All three ids are Nullable(Of Guid), so any of them can be left unset and sent as nil.
        ''' Which combinations are accepted is decided by the implementation.
        ''' </summary>
        <OperationContract()> _
        Function GetBenefitsAvailable(ByVal LA_ID As System.Nullable(Of Guid), ByVal clinicID As System.Nullable(Of Guid), ByVal stfpID As System.Nullable(Of Guid), ByVal economicUnitNumber As String) As BenefitsAvailableDataSetEntity

        ''' <summary>
        ''' The Nullable(Of Guid) result lets the service return no id. The unit number is a Long
        ''' here but a String in GetBenefitsAvailable, so callers convert between the two.
        ''' </summary>
        <OperationContract()> _
        Function GetClinicIdByEconmicUnitNumber(ByVal economicUnitNumber As Long) As System.Nullable(Of Guid)

        <OperationContract()> _
        Function GetScannedDocument(ByVal id As Guid) As ScannedDocumentDatasetEntity

#End Region

#Region "Save/Update Methods"
        ''' <summary>
        ''' WCF serializes arguments by value. Any keys or changes the service applies therefore
        ''' reach the caller only through the returned entity, and the caller's own copy stays as it
        ''' was sent.
        ''' </summary>
        <OperationContract()> _
        Function SaveRosterFamilyIds(ByVal clinicId As Guid, ByVal entity As FamilyRosterDatasetEntity) As FamilyRosterDatasetEntity

        <OperationContract()> _
        Function SaveRosterMemberIds(ByVal clinicId As Guid, ByVal entity As MemberRosterDatasetEntity) As MemberRosterDatasetEntity

        ''' <summary>
        ''' FFMemberIds is a single String, so several member ids arrive in one value whose format
        ''' the implementation parses. The entity goes in, and the service's copy comes back.
        ''' </summary>
        <OperationContract()> _
        Function RetrieveParticipants(ByVal entity As BenefitFamilyDatasetEntity, ByVal FFMemberIds As String, ByVal StfpId As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity

        <OperationContract()> _
        Function SaveBenefitFamily(ByVal entity As BenefitFamilyDatasetEntity, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity

        ''' <summary>
        ''' This Sub returns nothing, but it is not marked IsOneWay, so the call stays
        ''' request-reply. The client waits until the service finishes, and service faults reach the
        ''' caller.
        ''' </summary>
        <OperationContract()> _
        Sub WaitingListUpdate(ByVal waitingListUpdates As List(Of WaitingListUpdateParticipant), ByVal StfpId As Guid)

        ''' <summary>
        ''' Like WaitingListUpdate, this is request-reply despite having no result, so a failed
        ''' assignment surfaces as a fault to the caller.
        ''' </summary>
        <OperationContract()> _
        Sub BFPCAssignment(ByVal BFPCAssignments As List(Of BFPCAssignment), ByVal StfpId As Guid)

        <OperationContract()> _
        Function SaveCertificationSnapshot(ByVal entity As CertificationSnapshotDataSetEntity) As CertificationSnapshotDataSetEntity

        <OperationContract()> _
        Function SaveEBTCard(ByVal entity As EBTCardDataSetEntity) As EBTCardDataSetEntity

        ''' <summary>
        ''' The caller receives no updated entity back, so any changes the service makes are not
        ''' visible without fetching again.
        ''' </summary>
        <OperationContract()> _
        Sub ManualFIUpdate(ByVal entity As ManualFIDataSetEntity)

        <OperationContract()> _
        Sub UpdateAppointmentForTodayToSeen(ByVal benefitFamilyId As Guid, ByVal stfpID As System.Nullable(Of Guid))

#End Region

#End Region

#Region "Search Methods"

        ''' <summary>
        ''' Numeric criteria are Nullable, so an unset criterion can be told apart from a real zero.
        ''' String criteria can simply be Nothing.
        ''' </summary>
        <OperationContract()> _
        Function SimpleSearch(ByVal FFFamilyId As System.Nullable(Of Integer), ByVal FFMemberId As System.Nullable(Of Integer), ByVal oldMemberId As String, ByVal FINumber As String, ByVal FmgsYear As String, ByVal checkNumber As System.Nullable(Of Integer), ByVal EbtCardNumber As System.Nullable(Of Decimal), ByVal economicUnitNumber As System.Nullable(Of Long)) As FamilySearchDatasetEntity

        ''' <summary>
        ''' Alias is a VB keyword, hence the brackets. The serialized parameter name is plain alias.
        ''' </summary>
        <OperationContract()> _
        Function AdvancedSearch(ByVal FFLocalAgencyID As System.Nullable(Of Integer), ByVal FFClinicID As System.Nullable(Of Integer), ByVal soundex As System.Nullable(Of Boolean), ByVal [alias] As System.Nullable(Of Boolean), ByVal waitingList As System.Nullable(Of Boolean), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String) As FamilySearchNonSimpleDatasetEntity

        ''' <summary>
        ''' FFMemberID is a non-nullable Integer, unlike the other ids here, so a value is always
        ''' sent even when the caller has none to filter on.
        ''' </summary>
        <OperationContract()> _
        Function ParticipantSketchSearch(ByVal FFLocalAgencyID As System.Nullable(Of Integer), ByVal FFClinicID As System.Nullable(Of Integer), ByVal soundex As System.Nullable(Of Boolean), ByVal waitingList As System.Nullable(Of Boolean), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String, ByVal FFMemberID As Integer) As FamilySearchNonSimpleDatasetEntity

        <OperationContract()> _
        Function RetrieveParticipantSimpleSearch(ByVal FFLocalAgencyID As System.Nullable(Of Integer), ByVal FFFamilyId As System.Nullable(Of Integer), ByVal FFMemberID As System.Nullable(Of Integer), ByVal oldParticipantID As String) As RetParticipantSimpleSearchDatasetEntity

        <OperationContract()> _
        Function RetrieveParticipantAdvancedSearch(ByVal currentFamilyId As System.Nullable(Of Integer), ByVal FFLocalAgencyID As System.Nullable(Of Integer), ByVal FFClinicID As System.Nullable(Of Integer), ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal useSoundexSearch As System.Nullable(Of Boolean), ByVal aliasName As System.Nullable(Of Boolean), ByVal zipCode As String, ByVal areaCode As String, ByVal phoneNumber As String) As RetParticipantAdvSearchDatasetEntity

        ''' <summary>
        ''' Each wildcard flag is a plain Boolean and is always sent. dateOfBirth is the only
        ''' Nullable criterion.
        ''' </summary>
        <OperationContract()> _
        Function DualParticipantSearch(ByVal firstName As String, ByVal firstNameWild As Boolean, ByVal lastName As String, ByVal lastNameWild As Boolean, ByVal sex As String, ByVal dateOfBirth As System.Nullable(Of Date)) As DualParticipantSearchDatasetEntity

        <OperationContract()> _
        Function BFPCCaseloadSearch(ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal soundex As Boolean, ByVal lastName As String, ByVal firstName As String, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean, ByVal BFPCRecentlyAssigned As Boolean, ByVal WICStatusCd As String) As BFPCCaseloadSearchDatasetEntity

        ''' <summary>
        ''' Here soundex and both BFPC flags are Nullable, while BFPCCaseloadSearch takes them as
        ''' plain Booleans. Callers of the two searches pass them differently.
        ''' </summary>
        <OperationContract()> _
        Function BFPCAssignmentSearch(ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal soundex As System.Nullable(Of Boolean), ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As System.Nullable(Of Boolean), ByVal BFPCRecentlyAssigned As System.Nullable(Of Boolean), ByVal WICStatusCd As String) As BFPCAssignmentSearchDatasetEntity

        ''' <summary>
        ''' The effective dates are Strings, so their format is agreed between caller and
        ''' implementation rather than enforced by the contract.
        ''' </summary>
        <OperationContract()> _
        Function WaitingListSearch(ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal FFClinicId As System.Nullable(Of Integer), ByVal category As String, ByVal priority As System.Nullable(Of Integer), ByVal effStartDate As String, ByVal effEndDate As String) As WaitingListSearchDatasetEntity

        ''' <summary>
        ''' Both criteria can be empty: the agency id is Nullable and the type code is a String.
        ''' </summary>
        <OperationContract()> _
        Function InvestigatorFamilySearch(ByVal FFLocalAgencyId As System.Nullable(Of Integer), ByVal investigatorTypeCode As String) As InvestigatorFamilySearchDatasetEntity

#End Region

    End Interface
End Namespace
