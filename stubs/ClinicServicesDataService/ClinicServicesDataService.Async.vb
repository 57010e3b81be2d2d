' Stand-in for the remote clinic data service: the Task-returning twins of its operations,
' each handing on to its synchronous operation in ClinicServicesDataService.vb.
Imports System.Threading.Tasks
Imports TALMEBEX.Services.ClinicServices.BusinessObjects

Partial Public Class ClinicServicesDataService

    ''' <summary>
    ''' Each method runs its synchronous operation before returning and wraps the result with
    ''' Task.FromResult. The task is therefore already complete when handed back, and a
    ''' FaultException raised by the operation, such as the empty-session check, comes from the call
    ''' itself rather than from awaiting the task.
    ''' </summary>
    Public Function GetLightBenefitFamilyAsync(ByVal sessionId As Guid, ByVal Id As Guid, ByVal isEBTState As Boolean) As Task(Of LightBenefitFamilyDatasetEntity) Implements IClinicServicesDataService.GetLightBenefitFamilyAsync
        Return Task.FromResult(GetLightBenefitFamily(sessionId, Id, isEBTState))
    End Function

    Public Function GetBenefitFamilyByIdAsync(ByVal sessionId As Guid, ByVal id As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As Task(Of BenefitFamilyDatasetEntity) Implements IClinicServicesDataService.GetBenefitFamilyByIdAsync
        Return Task.FromResult(GetBenefitFamilyById(sessionId, id, isEBTState, isMergeUtility, isFarmersMarketState))
    End Function

    Public Function GetBenefitFamilyByFFFamilyIdAsync(ByVal sessionId As Guid, ByVal FFFamilyId As Integer, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As Task(Of BenefitFamilyDatasetEntity) Implements IClinicServicesDataService.GetBenefitFamilyByFFFamilyIdAsync
        Return Task.FromResult(GetBenefitFamilyByFFFamilyId(sessionId, FFFamilyId, isEBTState, isMergeUtility, isFarmersMarketState))
    End Function

    Public Function GetRosterFamilyIdsAsync(ByVal sessionId As Guid, ByVal clinicId As Guid) As Task(Of FamilyRosterDatasetEntity) Implements IClinicServicesDataService.GetRosterFamilyIdsAsync
        Return Task.FromResult(GetRosterFamilyIds(sessionId, clinicId))
    End Function

    Public Function GetRosterMemberIdsAsync(ByVal sessionId As Guid, ByVal clinicId As Guid) As Task(Of MemberRosterDatasetEntity) Implements IClinicServicesDataService.GetRosterMemberIdsAsync
        Return Task.FromResult(GetRosterMemberIds(sessionId, clinicId))
    End Function

    Public Function GetCertificationSnapshotByFamilyMemberIdAsync(ByVal sessionId As Guid, ByVal familyMemberId As Guid) As Task(Of CertificationSnapshotDataSetEntity) Implements IClinicServicesDataService.GetCertificationSnapshotByFamilyMemberIdAsync
        Return Task.FromResult(GetCertificationSnapshotByFamilyMemberId(sessionId, familyMemberId))
    End Function

    Public Function GetStatewideListByFFMemberIdAsync(ByVal sessionId As Guid, ByVal FFMemberId As Integer) As Task(Of StatewideListDataSetEntity) Implements IClinicServicesDataService.GetStatewideListByFFMemberIdAsync
        Return Task.FromResult(GetStatewideListByFFMemberId(sessionId, FFMemberId))
    End Function

    Public Function GetEBTCardByCardNumberAsync(ByVal sessionId As Guid, ByVal cardNumber As Decimal) As Task(Of EBTCardDataSetEntity) Implements IClinicServicesDataService.GetEBTCardByCardNumberAsync
        Return Task.FromResult(GetEBTCardByCardNumber(sessionId, cardNumber))
    End Function

    Public Function GetEBTCardByCardNumbersAsync(ByVal sessionId As Guid, ByVal cardNumber1 As Decimal, ByVal cardNumber2 As Decimal) As Task(Of EBTCardDataSetEntity) Implements IClinicServicesDataService.GetEBTCardByCardNumbersAsync
        Return Task.FromResult(GetEBTCardByCardNumbers(sessionId, cardNumber1, cardNumber2))
    End Function

    Public Function GetManualFIDatasetByFINumbersAsync(ByVal sessionId As Guid, ByVal FINumbers As String) As Task(Of ManualFIDataSetEntity) Implements IClinicServicesDataService.GetManualFIDatasetByFINumbersAsync
        Return Task.FromResult(GetManualFIDatasetByFINumbers(sessionId, FINumbers))
    End Function

    Public Function GetBenefitsAvailableAsync(ByVal sessionId As Guid, ByVal LA_ID As Guid?, ByVal clinicID As Guid?, ByVal stfpID As Guid?, ByVal economicUnitNumber As String) As Task(Of BenefitsAvailableDataSetEntity) Implements IClinicServicesDataService.GetBenefitsAvailableAsync
        Return Task.FromResult(GetBenefitsAvailable(sessionId, LA_ID, clinicID, stfpID, economicUnitNumber))
    End Function

    Public Function GetClinicIdByEconmicUnitNumberAsync(ByVal sessionId As Guid, ByVal economicUnitNumber As Long) As Task(Of Guid?) Implements IClinicServicesDataService.GetClinicIdByEconmicUnitNumberAsync
        Return Task.FromResult(GetClinicIdByEconmicUnitNumber(sessionId, economicUnitNumber))
    End Function

    Public Function GetScannedDocumentAsync(ByVal sessionId As Guid, ByVal id As Guid) As Task(Of ScannedDocumentDatasetEntity) Implements IClinicServicesDataService.GetScannedDocumentAsync
        Return Task.FromResult(GetScannedDocument(sessionId, id))
    End Function

    Public Function SaveBenefitFamilyAsync(ByVal entity As BenefitFamilyDatasetEntity, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As Task(Of BenefitFamilyDatasetEntity) Implements IClinicServicesDataService.SaveBenefitFamilyAsync
        Return Task.FromResult(SaveBenefitFamily(entity, isEBTState, isMergeUtility, isFarmersMarketState))
    End Function

    Public Function RetrieveParticipantsAsync(ByVal entity As BenefitFamilyDatasetEntity, ByVal FFMemberIds As String, ByVal StfpId As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As Task(Of BenefitFamilyDatasetEntity) Implements IClinicServicesDataService.RetrieveParticipantsAsync
        Return Task.FromResult(RetrieveParticipants(entity, FFMemberIds, StfpId, isEBTState, isMergeUtility, isFarmersMarketState))
    End Function

    Public Function SaveRosterFamilyIdsAsync(ByVal clinicId As Guid, ByVal entity As FamilyRosterDatasetEntity) As Task(Of FamilyRosterDatasetEntity) Implements IClinicServicesDataService.SaveRosterFamilyIdsAsync
        Return Task.FromResult(SaveRosterFamilyIds(clinicId, entity))
    End Function

    Public Function SaveRosterMembersIdsAsync(ByVal clinicId As Guid, ByVal entity As MemberRosterDatasetEntity) As Task(Of MemberRosterDatasetEntity) Implements IClinicServicesDataService.SaveRosterMembersIdsAsync
        Return Task.FromResult(SaveRosterMembersIds(clinicId, entity))
    End Function

    ''' <summary>
    ''' The Sub operations give back an already completed Task(Of Boolean) through the plain Task
    ''' return type. The True value it holds carries no meaning.
    ''' </summary>
    Public Function WaitingListUpdateAsync(ByVal sessionId As Guid, ByVal waitingListUpdates() As WaitingListUpdateParticipant, ByVal StfpId As Guid) As Task Implements IClinicServicesDataService.WaitingListUpdateAsync
        WaitingListUpdate(sessionId, waitingListUpdates, StfpId)
        Return Task.FromResult(True)
    End Function

    Public Function BFPCAssignmentAsync(ByVal sesionId As Guid, ByVal BFPCAssignments() As Global.TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCAssignment, ByVal StfpId As Guid) As Task Implements IClinicServicesDataService.BFPCAssignmentAsync
        BFPCAssignment(sesionId, BFPCAssignments, StfpId)
        Return Task.FromResult(True)
    End Function

    Public Function SaveCertificationSnapshotAsync(ByVal entity As CertificationSnapshotDataSetEntity) As Task(Of CertificationSnapshotDataSetEntity) Implements IClinicServicesDataService.SaveCertificationSnapshotAsync
        Return Task.FromResult(SaveCertificationSnapshot(entity))
    End Function

    Public Function SaveEBTCardAsync(ByVal entity As EBTCardDataSetEntity) As Task(Of EBTCardDataSetEntity) Implements IClinicServicesDataService.SaveEBTCardAsync
        Return Task.FromResult(SaveEBTCard(entity))
    End Function

    Public Function SaveManualFIAsync(ByVal entity As ManualFIDataSetEntity) As Task(Of ManualFIDataSetEntity) Implements IClinicServicesDataService.SaveManualFIAsync
        Return Task.FromResult(SaveManualFI(entity))
    End Function

    Public Function UpdateAppointmentForTodayToSeenAsync(ByVal sessionId As Guid, ByVal benefitFamilyId As Guid, ByVal stfpID As Guid?) As Task Implements IClinicServicesDataService.UpdateAppointmentForTodayToSeenAsync
        UpdateAppointmentForTodayToSeen(sessionId, benefitFamilyId, stfpID)
        Return Task.FromResult(True)
    End Function

    Public Function SimpleSearchAsync(ByVal sessionId As Guid, ByVal FFFamilyId As Integer?, ByVal FFMemberId As Integer?, ByVal oldMemberId As String, ByVal FINumber As String, ByVal FmgsYear As String, ByVal checkNumber As Integer?, ByVal EbtCardNumber As Decimal?, ByVal economicUnitNumber As Long?) As Task(Of FamilySearchDatasetEntity) Implements IClinicServicesDataService.SimpleSearchAsync
        Return Task.FromResult(SimpleSearch(sessionId, FFFamilyId, FFMemberId, oldMemberId, FINumber, FmgsYear, checkNumber, EbtCardNumber, economicUnitNumber))
    End Function

    Public Function AdvancedSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal [alias] As Boolean?, ByVal waitingList As Boolean?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String) As Task(Of FamilySearchNonSimpleDatasetEntity) Implements IClinicServicesDataService.AdvancedSearchAsync
        Return Task.FromResult(AdvancedSearch(sessionId, FFLocalAgencyId, FFClinicId, soundex, [alias], waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber))
    End Function

    Public Function ParticipantSketchSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal waitingList As Boolean?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String, ByVal FFMemberID As Integer) As Task(Of FamilySearchNonSimpleDatasetEntity) Implements IClinicServicesDataService.ParticipantSketchSearchAsync
        Return Task.FromResult(ParticipantSketchSearch(sessionId, FFLocalAgencyId, FFClinicId, soundex, waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber, FFMemberID))
    End Function

    Public Function RetrieveParticipantSimpleSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyID As Integer?, ByVal FFFamilyId As Integer?, ByVal FFMemberId As Integer?, ByVal oldParticipantId As String) As Task(Of RetParticipantSimpleSearchDatasetEntity) Implements IClinicServicesDataService.RetrieveParticipantSimpleSearchAsync
        Return Task.FromResult(RetrieveParticipantSimpleSearch(sessionId, FFLocalAgencyID, FFFamilyId, FFMemberId, oldParticipantId))
    End Function

    Public Function RetrieveParticipantAdvancedSearchAsync(ByVal sessionId As Guid, ByVal currentFamilyId As Integer?, ByVal FFLocalAgencyID As Integer?, ByVal FFClinicID As Integer?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal useSoundexSearch As Boolean?, ByVal aliasName As Boolean?, ByVal zipCode As String, ByVal areaCode As String, ByVal phoneNumber As String) As Task(Of RetParticipantAdvSearchDatasetEntity) Implements IClinicServicesDataService.RetrieveParticipantAdvancedSearchAsync
        Return Task.FromResult(RetrieveParticipantAdvancedSearch(sessionId, currentFamilyId, FFLocalAgencyID, FFClinicID, lastName, firstName, birthDate, useSoundexSearch, aliasName, zipCode, areaCode, phoneNumber))
    End Function

    Public Function DualParticipantSearchAsync(ByVal sessionId As Guid, ByVal disonnected As Boolean, ByVal firstName As String, ByVal firstNameWild As Boolean, ByVal lastName As String, ByVal lastNameWild As Boolean, ByVal sex As String, ByVal birthDate As Date?) As Task(Of DualParticipantSearchDatasetEntity) Implements IClinicServicesDataService.DualParticipantSearchAsync
        Return Task.FromResult(DualParticipantSearch(sessionId, disonnected, firstName, firstNameWild, lastName, lastNameWild, sex, birthDate))
    End Function

    Public Function BFPCCaseloadSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean, ByVal lastName As String, ByVal firstName As String, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean, ByVal BFPCRecentlyAssigned As Boolean, ByVal WICStatusCd As String) As Task(Of BFPCCaseloadSearchDatasetEntity) Implements IClinicServicesDataService.BFPCCaseloadSearchAsync
        Return Task.FromResult(BFPCCaseloadSearch(sessionId, FFLocalAgencyId, FFClinicId, soundex, lastName, firstName, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd))
    End Function

    Public Function BFPCAssignmentSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean?, ByVal BFPCRecentlyAssigned As Boolean?, ByVal WICStatusCd As String) As Task(Of BFPCAssignmentSearchDatasetEntity) Implements IClinicServicesDataService.BFPCAssignmentSearchAsync
        Return Task.FromResult(BFPCAssignmentSearch(sessionId, FFLocalAgencyId, FFClinicId, soundex, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, BFPCRecentlyAssigned, WICStatusCd))
    End Function

    Public Function WaitingListSearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal category As String, ByVal priority As Integer?, ByVal effStartDate As String, ByVal effEndDate As String) As Task(Of WaitingListSearchDatasetEntity) Implements IClinicServicesDataService.WaitingListSearchAsync
        Return Task.FromResult(WaitingListSearch(sessionId, FFLocalAgencyId, FFClinicId, category, priority, effStartDate, effEndDate))
    End Function

    Public Function InvestigatorFamilySearchAsync(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal investigatorTypeCode As String) As Task(Of InvestigatorFamilySearchDatasetEntity) Implements IClinicServicesDataService.InvestigatorFamilySearchAsync
        Return Task.FromResult(InvestigatorFamilySearch(sessionId, FFLocalAgencyId, investigatorTypeCode))
    End Function

End Class
