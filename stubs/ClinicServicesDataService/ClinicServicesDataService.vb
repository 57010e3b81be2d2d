' Stand-in for the remote clinic data service, which cannot be had here. It implements
' IClinicServicesDataService over one in-memory store per process: everything it returns comes from
' what was saved through it or from the request. Derived reads and searches build their rows from
' the saved families, one row per member and participant, filling each row member from a same-named
' member of the family, member, participant and their first address, type, status, waiting-list
' entry and income family. A search keeps a row only when it meets every criterion given; a
' criterion with no source in the saved data meets nothing. The soundex, alias and disconnected
' flags choose how the real service searches and are not applied here. A waiting-list action of
' "Remove" takes participants off the waiting list; any other action puts them on it.
Imports System.Globalization
Imports System.Reflection
Imports System.ServiceModel
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.ClinicServices.BusinessObjects

<ServiceBehavior(InstanceContextMode:=InstanceContextMode.Single, ConcurrencyMode:=ConcurrencyMode.Single)>
Partial Public Class ClinicServicesDataService
    Implements IClinicServicesDataService

    Private ReadOnly _families As New Dictionary(Of Guid, BenefitFamilyDatasetEntity)
    Private ReadOnly _familyRosters As New Dictionary(Of Guid, List(Of ClinicRosterFamily))
    Private ReadOnly _memberRosters As New Dictionary(Of Guid, List(Of ClinicRosterMember))
    Private ReadOnly _snapshots As New Dictionary(Of Guid, CertificationSnapshot)
    Private ReadOnly _cards As New Dictionary(Of Decimal, EBTCard)
    Private ReadOnly _manualFIs As New Dictionary(Of String, FI)

#Region "Rules"

    ''' <summary>
    ''' The only session check in this stub is that the id is not empty. Any other Guid is accepted
    ''' as a session, whether or not a sign-in ever issued it.
    ''' </summary>
    Private Shared Sub CheckSession(ByVal sessionId As Guid)
        If sessionId = Guid.Empty Then
            Throw New FaultException(Of TALMEBEXServiceException)(New TALMEBEXServiceException() With {
                .Message = "The session id is empty.", .Exceptions = New String() {}, .ErrorId = 0},
                New FaultReason("Session does not exist"))
        End If
    End Sub

    ''' <summary>
    ''' In this stub a missing record always gives ErrorId 404, and an empty session gives ErrorId
    ''' 0.
    ''' </summary>
    Private Shared Function NotFound(ByVal what As String, ByVal id As Object) As FaultException(Of TALMEBEXServiceException)
        Return New FaultException(Of TALMEBEXServiceException)(New TALMEBEXServiceException() With {
            .Message = what & " " & id.ToString() & " is not stored.",
            .Exceptions = New String() {"No " & what & " has the id " & id.ToString() & "."}, .ErrorId = 404},
            New FaultReason(what & " not found"))
    End Function

    ''' <summary>Removes from each list the items whose ID stands in its deleted list, at every depth.</summary>
    Private Shared Sub ApplyDeletedLists(ByVal target As Object)
        If target Is Nothing Then Return
        Dim type As Type = target.GetType()
        For Each listProp As PropertyInfo In type.GetProperties()
            If Not listProp.PropertyType.IsArray OrElse Not listProp.Name.EndsWith("List") OrElse listProp.Name.EndsWith("DeletedList") Then Continue For
            Dim items = TryCast(listProp.GetValue(target), Array)
            Dim deletedProp = type.GetProperty(listProp.Name.Substring(0, listProp.Name.Length - 4) & "DeletedList")
            If deletedProp IsNot Nothing Then
                Dim deleted = TryCast(deletedProp.GetValue(target), Array)
                If items IsNot Nothing AndAlso deleted IsNot Nothing Then
                    Dim deletedIds = deleted.Cast(Of Object)().Select(Function(d) IdOf(d)).ToList()
                    Dim kept = items.Cast(Of Object)().Where(Function(i) Not deletedIds.Contains(IdOf(i))).ToArray()
                    items = Array.CreateInstance(listProp.PropertyType.GetElementType(), kept.Length)
                    Array.Copy(kept, items, kept.Length)
                    listProp.SetValue(target, items)
                End If
                deletedProp.SetValue(target, Nothing)
            End If
            If items IsNot Nothing Then
                For Each item As Object In items
                    ApplyDeletedLists(item)
                Next
            End If
        Next
    End Sub

    Private Shared Function IdOf(ByVal item As Object) As Object
        Dim idProp = item.GetType().GetProperty("ID")
        Return If(idProp Is Nothing, item, idProp.GetValue(item))
    End Function

    Private Shared Function Items(Of T)(ByVal list As T()) As T()
        Return If(list, New T() {})
    End Function

    ''' <summary>One source row: the named values of a member's family, member and participant.</summary>
    Private Class Source
        Public Family As BenefitFamily
        Public Member As FamilyMember
        Public Participant As Participant
        Public Values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
        Public ReadOnly Property OnWaitingList As Boolean
            Get
                Return Participant IsNot Nothing AndAlso Items(Participant.ParticipantWaitlistList).Any()
            End Get
        End Property

        Public Sub Add(ByVal name As String, ByVal value As Object)
            If value IsNot Nothing AndAlso Not Values.ContainsKey(name) Then Values(name) = value
        End Sub

        Public Sub AddMembersOf(ByVal item As Object)
            If item Is Nothing Then Return
            For Each prop As PropertyInfo In item.GetType().GetProperties()
                If Not prop.PropertyType.IsArray AndAlso prop.GetIndexParameters().Length = 0 AndAlso prop.Name <> "ExtensionData" Then
                    Add(prop.Name, prop.GetValue(item))
                End If
            Next
        End Sub

        ''' <summary>Sets each row member that has a same-named value.</summary>
        Public Function Fill(Of TRow As New)() As TRow
            Dim row As New TRow
            For Each prop As PropertyInfo In GetType(TRow).GetProperties()
                Dim value As Object = Nothing
                If Not prop.CanWrite OrElse Not Values.TryGetValue(prop.Name, value) Then Continue For
                Dim target As Type = If(Nullable.GetUnderlyingType(prop.PropertyType), prop.PropertyType)
                If TypeOf value Is DateTimeOffset AndAlso target Is GetType(Date) Then value = DirectCast(value, DateTimeOffset).DateTime
                If target.IsInstanceOfType(value) Then
                    prop.SetValue(row, value)
                ElseIf TypeOf value Is IConvertible AndAlso target.IsPrimitive Then
                    prop.SetValue(row, Convert.ChangeType(value, target, CultureInfo.InvariantCulture))
                End If
            Next
            Return row
        End Function

        ''' <summary>A Nothing criterion is not applied; dates compare by day, text without case.</summary>
        Public Function Meets(ByVal name As String, ByVal criterion As Object, Optional ByVal prefix As Boolean = False) As Boolean
            If criterion Is Nothing Then Return True
            Dim value As Object = Nothing
            If Not Values.TryGetValue(name, value) Then Return False
            If TypeOf value Is DateTimeOffset OrElse TypeOf value Is Date Then
                Dim day As Date = If(TypeOf value Is Date, DirectCast(value, Date), DirectCast(value, DateTimeOffset).DateTime).Date
                Return day = If(TypeOf criterion Is Date, DirectCast(criterion, Date), Date.Parse(criterion.ToString(), CultureInfo.InvariantCulture)).Date
            End If
            Dim text As String = Convert.ToString(value, CultureInfo.InvariantCulture)
            Dim wanted As String = Convert.ToString(criterion, CultureInfo.InvariantCulture)
            If prefix Then Return text.StartsWith(wanted, StringComparison.OrdinalIgnoreCase)
            Return String.Equals(text, wanted, StringComparison.OrdinalIgnoreCase)
        End Function
    End Class

    ''' <summary>The source rows of every saved family: one per participant, or per member without one.</summary>
    Private Function Sources() As List(Of Source)
        Dim result As New List(Of Source)
        For Each family As BenefitFamily In StoredFamilies()
            For Each member As FamilyMember In Items(family.FamilyMemberList)
                Dim participants As Participant() = Items(member.ParticipantList)
                If participants.Length = 0 Then participants = New Participant() {Nothing}
                For Each participant As Participant In participants
                    Dim source As New Source() With {.Family = family, .Member = member, .Participant = participant}
                    source.Add("FMemID", member.ID)
                    source.Add("FamilyMemberID", member.ID)
                    source.Add("FamilyID", family.ID)
                    source.Add("BFamID", family.ID)
                    source.Add("BFPCID", family.BFPC_ID)
                    source.AddMembersOf(member)
                    If participant IsNot Nothing Then
                        source.Add("PartID", participant.ID)
                        Dim type As ParticipantType = Items(participant.ParticipantTypeList).FirstOrDefault()
                        If type IsNot Nothing Then source.Add("Category", type.ParticipantTypeCD)
                        Dim waitlist As ParticipantWaitlist = Items(participant.ParticipantWaitlistList).FirstOrDefault()
                        If waitlist IsNot Nothing Then source.Add("Priority", CInt(waitlist.ExpectedPriorityNr))
                        source.AddMembersOf(participant)
                        source.AddMembersOf(waitlist)
                        source.AddMembersOf(type)
                        source.AddMembersOf(Items(participant.ApplicationList).SelectMany(Function(a) Items(a.ParticipantStatusList)).FirstOrDefault())
                    End If
                    source.AddMembersOf(family)
                    source.AddMembersOf(Items(family.IncomeFamilyList).FirstOrDefault())
                    source.AddMembersOf(Items(family.FamilyAddressList).FirstOrDefault())
                    result.Add(source)
                Next
            Next
        Next
        Return result
    End Function

    ''' <summary>The family rows of every saved dataset.</summary>
    Private Function StoredFamilies() As IEnumerable(Of BenefitFamily)
        Return _families.Values.SelectMany(Function(d) Items(d.BenefitFamilyList))
    End Function

    Private Function StoredFamily(ByVal familyId As Guid) As BenefitFamilyDatasetEntity
        Dim stored As BenefitFamilyDatasetEntity = Nothing
        If Not _families.TryGetValue(familyId, stored) Then Throw NotFound("Benefit family", familyId)
        Return stored
    End Function

#End Region

#Region "Families"

    ''' <summary>
    ''' The isEBTState, isMergeUtility and isFarmersMarketState flags are read by no family
    ''' operation in this stub. The dataset is kept as the very object passed in, under its
    ''' FamilyId, and replaces any dataset already stored under that key.
    ''' </summary>
    Public Function SaveBenefitFamily(ByVal entity As BenefitFamilyDatasetEntity, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity Implements IClinicServicesDataService.SaveBenefitFamily
        CheckSession(entity.SessionID)
        ' A dataset that arrives without a FamilyId is keyed by the ID of its first family row.
        ' That same key is what GetBenefitFamilyById, GetLightBenefitFamily and
        ' UpdateAppointmentForTodayToSeen later look up.
        If entity.FamilyId = Guid.Empty Then entity.FamilyId = entity.BenefitFamilyList(0).ID
        ApplyDeletedLists(entity)
        _families(entity.FamilyId) = entity
        Return entity
    End Function

    Public Function GetBenefitFamilyById(ByVal sessionId As Guid, ByVal id As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity Implements IClinicServicesDataService.GetBenefitFamilyById
        CheckSession(sessionId)
        Return StoredFamily(id)
    End Function

    Public Function GetBenefitFamilyByFFFamilyId(ByVal sessionId As Guid, ByVal FFFamilyId As Integer, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity Implements IClinicServicesDataService.GetBenefitFamilyByFFFamilyId
        CheckSession(sessionId)
        Dim stored = _families.Values.FirstOrDefault(Function(d) Items(d.BenefitFamilyList).Any(Function(f) f.FFFamilyID = FFFamilyId))
        If stored Is Nothing Then Throw NotFound("Benefit family", FFFamilyId)
        Return stored
    End Function

    Public Function GetLightBenefitFamily(ByVal sessionId As Guid, ByVal Id As Guid, ByVal isEBTState As Boolean) As LightBenefitFamilyDatasetEntity Implements IClinicServicesDataService.GetLightBenefitFamily
        CheckSession(sessionId)
        Dim stored = StoredFamily(Id)
        Dim members = Items(stored.BenefitFamilyList).SelectMany(Function(f) Items(f.FamilyMemberList)).Select(
            Function(m)
                Dim source As New Source()
                source.AddMembersOf(m)
                Return source.Fill(Of LightFamilyMember)()
            End Function)
        Return New LightBenefitFamilyDatasetEntity() With {.BenefitFamilyList = stored.BenefitFamilyList,
            .LightFamilyMemberList = members.ToArray(), .SessionID = sessionId}
    End Function

    Public Function RetrieveParticipants(ByVal entity As BenefitFamilyDatasetEntity, ByVal FFMemberIds As String, ByVal StfpId As Guid, ByVal isEBTState As Boolean, ByVal isMergeUtility As Boolean, ByVal isFarmersMarketState As Boolean) As BenefitFamilyDatasetEntity Implements IClinicServicesDataService.RetrieveParticipants
        CheckSession(entity.SessionID)
        Dim wanted = FFMemberIds.Split(","c).Select(Function(s) s.Trim()).ToList()
        Dim family As BenefitFamily = entity.BenefitFamilyList(0)
        Dim retrieved = Sources().Select(Function(s) s.Member).Distinct().Where(Function(m) wanted.Contains(m.FFMemberID.ToString(CultureInfo.InvariantCulture))).ToList()
        For Each member As FamilyMember In retrieved
            member.BFam_ID = family.ID
        Next
        family.FamilyMemberList = Items(family.FamilyMemberList).Concat(retrieved).ToArray()
        Return entity
    End Function

    ''' <summary>
    ''' An appointment counts as today's when the date part of its StartTime equals the machine's
    ''' current date. A Nothing stfpID is written as Guid.Empty.
    ''' </summary>
    Public Sub UpdateAppointmentForTodayToSeen(ByVal sessionId As Guid, ByVal benefitFamilyId As Guid, ByVal stfpID As Guid?) Implements IClinicServicesDataService.UpdateAppointmentForTodayToSeen
        CheckSession(sessionId)
        For Each appointment As Appointment In Items(StoredFamily(benefitFamilyId).AppointmentList)
            If appointment.StartTime.Date = Date.Today Then
                appointment.AppointmentStatusCd = "SEEN"
                appointment.ModifyStfpID = stfpID.GetValueOrDefault()
            End If
        Next
    End Sub

    Public Function GetScannedDocument(ByVal sessionId As Guid, ByVal id As Guid) As ScannedDocumentDatasetEntity Implements IClinicServicesDataService.GetScannedDocument
        CheckSession(sessionId)
        Dim document = StoredFamilies().SelectMany(Function(f) Items(f.ScannedDocumentList)).FirstOrDefault(Function(s) s.ID = id)
        If document Is Nothing Then Throw NotFound("Scanned document", id)
        Return New ScannedDocumentDatasetEntity() With {.ScannedDocumentList = New ScannedDocument() {document}, .SessionID = sessionId}
    End Function

    ''' <summary>
    ''' The first saved family with an income row carrying the number is chosen, and its first
    ''' clinic row supplies the id. If no family matches, or the matching family has no clinic row,
    ''' the result is Nothing.
    ''' </summary>
    Public Function GetClinicIdByEconmicUnitNumber(ByVal sessionId As Guid, ByVal economicUnitNumber As Long) As Guid? Implements IClinicServicesDataService.GetClinicIdByEconmicUnitNumber
        CheckSession(sessionId)
        Dim family = StoredFamilies().FirstOrDefault(Function(f) Items(f.IncomeFamilyList).Any(Function(i) i.EconomicUnitNr = economicUnitNumber))
        Dim clinic = If(family Is Nothing, Nothing, Items(family.FamilyClinicList).FirstOrDefault())
        Return If(clinic Is Nothing, New Guid?(), clinic.Cln_ID)
    End Function

    Public Function GetBenefitsAvailable(ByVal sessionId As Guid, ByVal LA_ID As Guid?, ByVal clinicID As Guid?, ByVal stfpID As Guid?, ByVal economicUnitNumber As String) As BenefitsAvailableDataSetEntity Implements IClinicServicesDataService.GetBenefitsAvailable
        CheckSession(sessionId)
        Dim rows As New List(Of BenefitsAvailable)
        For Each family As BenefitFamily In StoredFamilies()
            For Each income As IncomeFamily In Items(family.IncomeFamilyList)
                Dim source As New Source() With {.Family = family}
                source.Add("ActiveCardNumber", income.CardNr)
                source.Add("EconomicUnitName", income.Description)
                source.AddMembersOf(income)
                source.AddMembersOf(family)
                source.AddMembersOf(Items(family.FamilyClinicList).FirstOrDefault())
                If source.Meets("Cln_ID", clinicID) AndAlso source.Meets("LA_ID", LA_ID) AndAlso source.Meets("StfpID", stfpID) AndAlso source.Meets("EconomicUnitNr", economicUnitNumber) Then
                    rows.Add(source.Fill(Of BenefitsAvailable)())
                End If
            Next
        Next
        Return New BenefitsAvailableDataSetEntity() With {.BenefitsAvailableList = rows.ToArray(), .SessionID = sessionId}
    End Function

    Public Function GetStatewideListByFFMemberId(ByVal sessionId As Guid, ByVal FFMemberId As Integer) As StatewideListDataSetEntity Implements IClinicServicesDataService.GetStatewideListByFFMemberId
        CheckSession(sessionId)
        Dim rows = Sources().Where(Function(s) s.Meets("FFMemberID", FFMemberId)).Select(Function(s) s.Fill(Of StatewideList)())
        Return New StatewideListDataSetEntity() With {.StatewideListList = rows.ToArray(), .SessionID = sessionId}
    End Function

#End Region

#Region "Rosters, snapshots, cards, instruments"

    Private Shared Function Kept(Of T)(ByVal stored As IEnumerable(Of T), ByVal saved As T(), ByVal deleted As T(), ByVal key As Func(Of T, Object)) As List(Of T)
        Dim deletedKeys = Items(deleted).Select(key).ToList()
        Dim savedKeys = Items(saved).Select(key).ToList()
        Return stored.Where(Function(i) Not savedKeys.Contains(key(i))).Concat(Items(saved)).Where(Function(i) Not deletedKeys.Contains(key(i))).ToList()
    End Function

    Public Function SaveRosterFamilyIds(ByVal clinicId As Guid, ByVal entity As FamilyRosterDatasetEntity) As FamilyRosterDatasetEntity Implements IClinicServicesDataService.SaveRosterFamilyIds
        CheckSession(entity.SessionID)
        Dim stored As List(Of ClinicRosterFamily) = Nothing
        _familyRosters.TryGetValue(clinicId, stored)
        _familyRosters(clinicId) = Kept(If(stored, New List(Of ClinicRosterFamily)), entity.ClinicRosterFamilyList, entity.ClinicRosterFamilyDeletedList, Function(r) r.ID)
        Return GetRosterFamilyIds(entity.SessionID, clinicId)
    End Function

    Public Function GetRosterFamilyIds(ByVal sessionId As Guid, ByVal clinicId As Guid) As FamilyRosterDatasetEntity Implements IClinicServicesDataService.GetRosterFamilyIds
        CheckSession(sessionId)
        Dim stored As List(Of ClinicRosterFamily) = Nothing
        _familyRosters.TryGetValue(clinicId, stored)
        Return New FamilyRosterDatasetEntity() With {.ClinicRosterFamilyList = If(stored, New List(Of ClinicRosterFamily)).ToArray(), .SessionID = sessionId}
    End Function

    Public Function SaveRosterMembersIds(ByVal clinicId As Guid, ByVal entity As MemberRosterDatasetEntity) As MemberRosterDatasetEntity Implements IClinicServicesDataService.SaveRosterMembersIds
        CheckSession(entity.SessionID)
        Dim stored As List(Of ClinicRosterMember) = Nothing
        _memberRosters.TryGetValue(clinicId, stored)
        _memberRosters(clinicId) = Kept(If(stored, New List(Of ClinicRosterMember)), entity.ClinicRosterMemberList, entity.ClinicRosterMemberDeletedList, Function(r) r.ID)
        Return GetRosterMemberIds(entity.SessionID, clinicId)
    End Function

    Public Function GetRosterMemberIds(ByVal sessionId As Guid, ByVal clinicId As Guid) As MemberRosterDatasetEntity Implements IClinicServicesDataService.GetRosterMemberIds
        CheckSession(sessionId)
        Dim stored As List(Of ClinicRosterMember) = Nothing
        _memberRosters.TryGetValue(clinicId, stored)
        Return New MemberRosterDatasetEntity() With {.ClinicRosterMemberList = If(stored, New List(Of ClinicRosterMember)).ToArray(), .SessionID = sessionId}
    End Function

    Public Function SaveCertificationSnapshot(ByVal entity As CertificationSnapshotDataSetEntity) As CertificationSnapshotDataSetEntity Implements IClinicServicesDataService.SaveCertificationSnapshot
        CheckSession(entity.SessionID)
        Dim remaining = Kept(_snapshots.Values, entity.CertificationSnapshotList, entity.CertificationSnapshotDeletedList, Function(s) s.ID)
        _snapshots.Clear()
        remaining.ForEach(Sub(s) _snapshots(s.ID) = s)
        entity.CertificationSnapshotDeletedList = Nothing
        Return entity
    End Function

    Public Function GetCertificationSnapshotByFamilyMemberId(ByVal sessionId As Guid, ByVal familyMemberId As Guid) As CertificationSnapshotDataSetEntity Implements IClinicServicesDataService.GetCertificationSnapshotByFamilyMemberId
        CheckSession(sessionId)
        Return New CertificationSnapshotDataSetEntity() With {.SessionID = sessionId,
            .CertificationSnapshotList = _snapshots.Values.Where(Function(s) s.FMem_ID = familyMemberId).ToArray()}
    End Function

    Public Function SaveEBTCard(ByVal entity As EBTCardDataSetEntity) As EBTCardDataSetEntity Implements IClinicServicesDataService.SaveEBTCard
        CheckSession(entity.SessionID)
        Dim remaining = Kept(_cards.Values, entity.EBTCardList, entity.EBTCardDeletedList, Function(c) c.CardNr)
        _cards.Clear()
        remaining.ForEach(Sub(c) _cards(c.CardNr) = c)
        entity.EBTCardDeletedList = Nothing
        Return entity
    End Function

    Public Function GetEBTCardByCardNumber(ByVal sessionId As Guid, ByVal cardNumber As Decimal) As EBTCardDataSetEntity Implements IClinicServicesDataService.GetEBTCardByCardNumber
        Return GetEBTCardByCardNumbers(sessionId, cardNumber, cardNumber)
    End Function

    Public Function GetEBTCardByCardNumbers(ByVal sessionId As Guid, ByVal cardNumber1 As Decimal, ByVal cardNumber2 As Decimal) As EBTCardDataSetEntity Implements IClinicServicesDataService.GetEBTCardByCardNumbers
        CheckSession(sessionId)
        Return New EBTCardDataSetEntity() With {.SessionID = sessionId,
            .EBTCardList = _cards.Values.Where(Function(c) c.CardNr = cardNumber1 OrElse c.CardNr = cardNumber2).ToArray()}
    End Function

    Public Function SaveManualFI(ByVal entity As ManualFIDataSetEntity) As ManualFIDataSetEntity Implements IClinicServicesDataService.SaveManualFI
        CheckSession(entity.SessionID)
        Dim remaining = Kept(_manualFIs.Values, entity.FIList, entity.FIDeletedList, Function(f) f.FI_Nr)
        _manualFIs.Clear()
        remaining.ForEach(Sub(f) _manualFIs(f.FI_Nr) = f)
        entity.FIDeletedList = Nothing
        Return entity
    End Function

    Public Function GetManualFIDatasetByFINumbers(ByVal sessionId As Guid, ByVal FINumbers As String) As ManualFIDataSetEntity Implements IClinicServicesDataService.GetManualFIDatasetByFINumbers
        CheckSession(sessionId)
        Dim wanted = FINumbers.Split(","c).Select(Function(s) s.Trim()).ToList()
        Return New ManualFIDataSetEntity() With {.SessionID = sessionId,
            .FIList = _manualFIs.Values.Where(Function(f) wanted.Contains(f.FI_Nr)).ToArray()}
    End Function

#End Region

#Region "Waiting list and peer counsellors"

    Public Sub WaitingListUpdate(ByVal sessionId As Guid, ByVal waitingListUpdates() As WaitingListUpdateParticipant, ByVal StfpId As Guid) Implements IClinicServicesDataService.WaitingListUpdate
        CheckSession(sessionId)
        For Each update As WaitingListUpdateParticipant In Items(waitingListUpdates)
            ' Participants are looked up only among the saved families. An update whose Part_ID
            ' belongs to no saved family changes nothing. A participant who is already on the
            ' waiting list keeps their existing entry, so the new StfpId is not recorded for them.
            For Each participant As Participant In Sources().Select(Function(s) s.Participant).Distinct().Where(Function(p) p IsNot Nothing AndAlso p.ID = update.Part_ID)
                If String.Equals(update.Action, "Remove", StringComparison.OrdinalIgnoreCase) Then
                    participant.ParticipantWaitlistList = New ParticipantWaitlist() {}
                ElseIf Not Items(participant.ParticipantWaitlistList).Any() Then
                    participant.ParticipantWaitlistList = New ParticipantWaitlist() {New ParticipantWaitlist() With {
                        .ID = Guid.NewGuid(), .Part_ID = participant.ID, .EffectiveDt = DateTimeOffset.Now, .InsertStfpID = StfpId}}
                End If
            Next
        Next
    End Sub

    Public Sub BFPCAssignment(ByVal sesionId As Guid, ByVal BFPCAssignments() As Global.TALMEBEX.Services.ClinicServices.BusinessObjects.BFPCAssignment, ByVal StfpId As Guid) Implements IClinicServicesDataService.BFPCAssignment
        CheckSession(sesionId)
        For Each assignment In Items(BFPCAssignments)
            For Each family As BenefitFamily In StoredFamilies().Where(Function(f) f.ID = assignment.BFam_ID)
                family.BFPC_ID = assignment.BFPC_ID
                family.ModifyStfpID = StfpId
            Next
        Next
    End Sub

#End Region

#Region "Searches"

    Public Function SimpleSearch(ByVal sessionId As Guid, ByVal FFFamilyId As Integer?, ByVal FFMemberId As Integer?, ByVal oldMemberId As String, ByVal FINumber As String, ByVal FmgsYear As String, ByVal checkNumber As Integer?, ByVal EbtCardNumber As Decimal?, ByVal economicUnitNumber As Long?) As FamilySearchDatasetEntity Implements IClinicServicesDataService.SimpleSearch
        CheckSession(sessionId)
        Dim rows = Sources().Where(Function(s) s.Meets("FFFamilyID", FFFamilyId) AndAlso s.Meets("FFMemberID", FFMemberId) AndAlso
            s.Meets("OldMemberID", oldMemberId) AndAlso s.Meets("FMGS_year", FmgsYear) AndAlso s.Meets("FMCBD_CheckNr", checkNumber) AndAlso
            s.Meets("CardNr", EbtCardNumber) AndAlso s.Meets("EconomicUnitNr", economicUnitNumber) AndAlso
            (FINumber Is Nothing OrElse (s.Participant IsNot Nothing AndAlso Items(s.Participant.FIList).Any(Function(f) f.FI_Nr = FINumber))))
        Return New FamilySearchDatasetEntity() With {.FamilySearchResultList = rows.Select(Function(s) s.Fill(Of FamilySearchResult)()).ToArray(), .SessionID = sessionId}
    End Function

    Private Function FamilySearch(ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal waitingList As Boolean?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String) As IEnumerable(Of Source)
        Return Sources().Where(Function(s) s.Meets("FFLocalAgencyID", FFLocalAgencyId) AndAlso s.Meets("FFClinicID", FFClinicId) AndAlso
            (Not waitingList.HasValue OrElse s.OnWaitingList = waitingList.Value) AndAlso s.Meets("LastName", lastName) AndAlso
            s.Meets("FirstName", firstName) AndAlso s.Meets("BirthDt", birthDate) AndAlso s.Meets("ZipCode", mailingZip) AndAlso
            s.Meets("HomePhoneAreaCd", homePhoneAreaCode) AndAlso s.Meets("HomePhoneNr", homePhoneNumber))
    End Function

    Public Function AdvancedSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal [alias] As Boolean?, ByVal waitingList As Boolean?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String) As FamilySearchNonSimpleDatasetEntity Implements IClinicServicesDataService.AdvancedSearch
        CheckSession(sessionId)
        Dim rows = FamilySearch(FFLocalAgencyId, FFClinicId, waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber)
        Return New FamilySearchNonSimpleDatasetEntity() With {.FamilySearchResultList = rows.Select(Function(s) s.Fill(Of FamilySearchResult)()).ToArray(), .SessionID = sessionId}
    End Function

    Public Function ParticipantSketchSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal waitingList As Boolean?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal mailingZip As String, ByVal homePhoneAreaCode As String, ByVal homePhoneNumber As String, ByVal FFMemberID As Integer) As FamilySearchNonSimpleDatasetEntity Implements IClinicServicesDataService.ParticipantSketchSearch
        CheckSession(sessionId)
        Dim rows = FamilySearch(FFLocalAgencyId, FFClinicId, waitingList, lastName, firstName, birthDate, mailingZip, homePhoneAreaCode, homePhoneNumber).Where(Function(s) FFMemberID = 0 OrElse s.Meets("FFMemberID", FFMemberID))
        Return New FamilySearchNonSimpleDatasetEntity() With {.FamilySearchResultList = rows.Select(Function(s) s.Fill(Of FamilySearchResult)()).ToArray(), .SessionID = sessionId}
    End Function

    Public Function RetrieveParticipantSimpleSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyID As Integer?, ByVal FFFamilyId As Integer?, ByVal FFMemberId As Integer?, ByVal oldParticipantId As String) As RetParticipantSimpleSearchDatasetEntity Implements IClinicServicesDataService.RetrieveParticipantSimpleSearch
        CheckSession(sessionId)
        Dim rows = Sources().Where(Function(s) s.Meets("FFLocalAgencyID", FFLocalAgencyID) AndAlso s.Meets("FFFamilyID", FFFamilyId) AndAlso
            s.Meets("FFMemberID", FFMemberId) AndAlso s.Meets("OldMemberID", oldParticipantId))
        Return New RetParticipantSimpleSearchDatasetEntity() With {.RetParticipantSimpleSearchList = rows.Select(Function(s) s.Fill(Of RetParticipantSimpleSearch)()).ToArray(), .SessionID = sessionId}
    End Function

    Public Function RetrieveParticipantAdvancedSearch(ByVal sessionId As Guid, ByVal currentFamilyId As Integer?, ByVal FFLocalAgencyID As Integer?, ByVal FFClinicID As Integer?, ByVal lastName As String, ByVal firstName As String, ByVal birthDate As String, ByVal useSoundexSearch As Boolean?, ByVal aliasName As Boolean?, ByVal zipCode As String, ByVal areaCode As String, ByVal phoneNumber As String) As RetParticipantAdvSearchDatasetEntity Implements IClinicServicesDataService.RetrieveParticipantAdvancedSearch
        CheckSession(sessionId)
        Dim rows = FamilySearch(FFLocalAgencyID, FFClinicID, Nothing, lastName, firstName, birthDate, zipCode, areaCode, phoneNumber).Where(Function(s) Not currentFamilyId.HasValue OrElse s.Family.FFFamilyID <> currentFamilyId.Value).ToList()
        Dim result = rows.Select(Function(s) s.Fill(Of RetParticipantAdvSearch)()).ToArray()
        Array.ForEach(result, Sub(r) r.ResultCount = result.Length)
        Return New RetParticipantAdvSearchDatasetEntity() With {.RetParticipantAdvSearchList = result, .SessionID = sessionId}
    End Function

    Public Function DualParticipantSearch(ByVal sessionId As Guid, ByVal disonnected As Boolean, ByVal firstName As String, ByVal firstNameWild As Boolean, ByVal lastName As String, ByVal lastNameWild As Boolean, ByVal sex As String, ByVal birthDate As Date?) As DualParticipantSearchDatasetEntity Implements IClinicServicesDataService.DualParticipantSearch
        CheckSession(sessionId)
        Dim rows = Sources().Where(Function(s) s.Participant IsNot Nothing AndAlso s.Meets("FirstName", firstName, firstNameWild) AndAlso
            s.Meets("LastName", lastName, lastNameWild) AndAlso s.Meets("SexCd", sex) AndAlso s.Meets("BirthDt", birthDate))
        Return New DualParticipantSearchDatasetEntity() With {.DualParticipantSearchList = rows.Select(Function(s) s.Fill(Of DualParticipantSearch)()).ToArray(), .SessionID = sessionId}
    End Function

    Private Function BFPCSearch(ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean, ByVal WICStatusCd As String) As IEnumerable(Of Source)
        Return Sources().Where(Function(s) s.Participant IsNot Nothing AndAlso s.Meets("FFLocalAgencyID", FFLocalAgencyId) AndAlso
            s.Meets("FFClinicID", FFClinicId) AndAlso s.Meets("StaffFirstName", BFPCFirstName) AndAlso s.Meets("StaffLastName", BFPCLastName) AndAlso
            s.Meets("Category", category) AndAlso s.Meets("WICStatusCd", WICStatusCd) AndAlso (Not BFPCNotAssigned OrElse Not s.Family.BFPC_ID.HasValue))
    End Function

    Public Function BFPCCaseloadSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean, ByVal lastName As String, ByVal firstName As String, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean, ByVal BFPCRecentlyAssigned As Boolean, ByVal WICStatusCd As String) As BFPCCaseloadSearchDatasetEntity Implements IClinicServicesDataService.BFPCCaseloadSearch
        CheckSession(sessionId)
        Dim rows = BFPCSearch(FFLocalAgencyId, FFClinicId, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned, WICStatusCd).Where(
            Function(s) s.Meets("LastName", lastName) AndAlso s.Meets("FirstName", firstName)).Select(Function(s) s.Fill(Of BFPCCaseloadSearch)()).ToArray()
        Return New BFPCCaseloadSearchDatasetEntity() With {.BFPCCaseloadSearchList = rows, .TotalCount = rows.Length, .SessionID = sessionId}
    End Function

    Public Function BFPCAssignmentSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal soundex As Boolean?, ByVal BFPCFirstName As String, ByVal BFPCLastName As String, ByVal category As String, ByVal BFPCNotAssigned As Boolean?, ByVal BFPCRecentlyAssigned As Boolean?, ByVal WICStatusCd As String) As BFPCAssignmentSearchDatasetEntity Implements IClinicServicesDataService.BFPCAssignmentSearch
        CheckSession(sessionId)
        Dim rows = BFPCSearch(FFLocalAgencyId, FFClinicId, BFPCFirstName, BFPCLastName, category, BFPCNotAssigned.GetValueOrDefault(), WICStatusCd).Select(Function(s) s.Fill(Of BFPCAssigmentSearch)()).ToArray()
        Return New BFPCAssignmentSearchDatasetEntity() With {.BFPCAssigmentSearchList = rows, .TotalCount = rows.Length, .SessionID = sessionId}
    End Function

    Public Function WaitingListSearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal FFClinicId As Integer?, ByVal category As String, ByVal priority As Integer?, ByVal effStartDate As String, ByVal effEndDate As String) As WaitingListSearchDatasetEntity Implements IClinicServicesDataService.WaitingListSearch
        CheckSession(sessionId)
        ' The effective-date bounds compare only the first waiting-list entry's date, and both
        ' bounds are inclusive. A row survives the OnWaitingList test only if it has a participant
        ' with at least one entry, so the index 0 lookup always finds an entry.
        Dim rows = Sources().Where(Function(s) s.OnWaitingList AndAlso s.Meets("FFLocalAgencyID", FFLocalAgencyId) AndAlso s.Meets("FFClinicID", FFClinicId) AndAlso
            s.Meets("Category", category) AndAlso s.Meets("Priority", priority) AndAlso
            (effStartDate Is Nothing OrElse s.Participant.ParticipantWaitlistList(0).EffectiveDt.Date >= Date.Parse(effStartDate, CultureInfo.InvariantCulture)) AndAlso
            (effEndDate Is Nothing OrElse s.Participant.ParticipantWaitlistList(0).EffectiveDt.Date <= Date.Parse(effEndDate, CultureInfo.InvariantCulture))).ToList()
        Dim result = rows.Select(Function(s) s.Fill(Of WaitingListSearch)()).ToArray()
        Array.ForEach(result, Sub(r) r.ResultCount = result.Length)
        Return New WaitingListSearchDatasetEntity() With {.WaitingListSearchList = result, .SessionID = sessionId}
    End Function

    Public Function InvestigatorFamilySearch(ByVal sessionId As Guid, ByVal FFLocalAgencyId As Integer?, ByVal investigatorTypeCode As String) As InvestigatorFamilySearchDatasetEntity Implements IClinicServicesDataService.InvestigatorFamilySearch
        CheckSession(sessionId)
        Dim rows = Sources().Where(Function(s) s.Meets("FFLocalAgencyID", FFLocalAgencyId) AndAlso s.Meets("InvestigatorCd", investigatorTypeCode))
        Dim result = rows.Select(Function(s) s.Fill(Of InvestigatorFamilySearch)()).ToArray()
        Array.ForEach(result, Sub(r) r.ResultCount = result.Length)
        Return New InvestigatorFamilySearchDatasetEntity() With {.InvestigatorFamilySearchList = result, .SessionID = sessionId}
    End Function

#End Region

End Class
