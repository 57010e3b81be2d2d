Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports TALMEBEX.ClinicProxyService
Imports TALMEBEX.Services.ClinicServices.BusinessObjects
Imports Xunit

''' <summary>A test for each group of the proxy's operations, each through the module as the shell loads it.</summary>
<Collection("service")>
Public Class ClinicProxyServiceTests

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so each test gets a proxy from its
    ''' own root WorkItem, connected and signed in. The data store behind the service is shared
    ''' across the whole collection, which is why each test saves under its own FFFamilyId, 2001 to
    ''' 2016, and its Single assertions don't meet another test's rows.
    ''' </summary>
    Private ReadOnly _proxy As IClinicProxyService = LoadModule()
    ''' <summary>
    ''' One fixture serves every test of the "service" collection; here it is used only to close the
    ''' connected endpoint in AssertReportedWithoutAWorkItem.
    ''' </summary>
    Private ReadOnly _service As ServiceFixture

    Public Sub New(ByVal service As ServiceFixture)
        _service = service
    End Sub

    ''' <summary>Without a WorkItem nobody is asked: a lost connection is retried quietly, then reported.</summary>
    Private Sub AssertReportedWithoutAWorkItem(ByVal save As Action(Of ClinicProxyService))
        ' The proxy is constructed directly, outside any WorkItem, and called while the connected
        ' host is closed. The test passes only if EndpointNotFoundException escapes the call, and
        ' the fixture reopens the host afterwards even when the assertion fails.
        _service.WhileConnectedIsDown(Sub() Assert.Throws(Of EndpointNotFoundException)(Sub() save(New ClinicProxyService())))
    End Sub

    ''' <summary>
    ''' Saves a NewFamily with all three flags False and returns the entity the proxy hands back,
    ''' whose FamilyId callers use for further reads.
    ''' </summary>
    Private Function Saved(ByVal FFFamilyId As Integer, ByVal ParamArray names As String()) As BenefitFamilyDatasetEntity
        Return _proxy.SaveBenefitFamily(NewFamily(FFFamilyId, names), False, False, False)
    End Function

    <Fact>
    Public Sub ReadAFamilyByIdByFFFamilyIdAndLight()
        ' The members get FFMemberIDs 2001*10+0 = 20010 and 2001*10+1 = 20011, which the light
        ' read is checked against below.
        Dim entity = Saved(2001, "Ada Stone", "Ben Stone")

        Dim byId = _proxy.GetBenefitFamilyById(entity.FamilyId, False, False, False)
        Dim byFF = _proxy.GetBenefitFamilyByFFFamilyId(2001, False, False, False)
        Dim light = _proxy.GetLightBenefitFamily(entity.FamilyId, False)

        ' Members are expected back in the order the names were saved in.
        Assert.Equal({"Ada", "Ben"}, byId.BenefitFamilyList(0).FamilyMemberList.Select(Function(m) m.FirstName))
        Assert.Equal(entity.FamilyId, byFF.FamilyId)
        Assert.Equal({20010, 20011}, light.LightFamilyMemberList.Select(Function(m) m.FFMemberID))
        Assert.Equal("Stone", light.LightFamilyMemberList(1).LastName)
        ' The second light member must still point at the family row by BFam_ID, the same id the
        ' save returned.
        Assert.Equal(entity.FamilyId, light.LightFamilyMemberList(1).BFam_ID)
    End Sub

    <Fact>
    Public Sub SaveAFamilyStampsTheSessionAndAppliesTheDeletedLists()
        Dim entity = NewFamily(2002, "Cy Moss", "Di Moss")
        Dim family = entity.BenefitFamilyList(0)
        ' The envelope's FamilyId is cleared while the family row keeps its own ID, so the check
        ' on result.FamilyId shows the returned id is expected to come from the family row, not be
        ' echoed from the envelope.
        entity.FamilyId = Guid.Empty
        ' Di is listed both as a member and as deleted; the stored family is expected to keep only
        ' Cy, so the deleted list wins.
        family.FamilyMemberDeletedList = {family.FamilyMemberList(1)}

        Dim result = _proxy.SaveBenefitFamily(entity, False, False, False)
        Dim stored = _proxy.GetBenefitFamilyById(family.ID, False, False, False)

        ' A connected, signed-in save is expected to come back with a session id stamped on it.
        Assert.NotEqual(Guid.Empty, result.SessionID)
        Assert.Equal(family.ID, result.FamilyId)
        Assert.Equal({"Cy"}, stored.BenefitFamilyList(0).FamilyMemberList.Select(Function(m) m.FirstName))
        ' Saved through the connected endpoint, so the row is not marked Disconnected; the offline
        ' test in ModuleTests expects the opposite.
        Assert.False(stored.Disconnected)
    End Sub

    <Fact>
    Public Sub RetrieveParticipantsBringsTheNamedMembersIntoTheFamily()
        Saved(2003, "Eve Nash", "Fay Nash")
        Dim target = NewFamily(2004, "Gus Hale")

        ' "20031" is Fay's FFMemberID, 2003*10+1, passed as text; Eve (20030) is not named, so she
        ' is expected to stay out of the target family.
        Dim result = _proxy.RetrieveParticipants(target, "20031", Guid.NewGuid(), False, False, False)

        Dim members = result.BenefitFamilyList(0).FamilyMemberList
        ' Fay is appended after the target's own member Gus, and the next check expects her
        ' BFam_ID to now point at the target family.
        Assert.Equal({"Gus", "Fay"}, members.Select(Function(m) m.FirstName))
        Assert.Equal(target.FamilyId, members(1).BFam_ID)
        ' The same retrieval from a proxy with no WorkItem, while the connected endpoint is down,
        ' must surface the lost connection.
        AssertReportedWithoutAWorkItem(Sub(proxy) proxy.RetrieveParticipants(target, "20031", Guid.NewGuid(), False, False, False))
    End Sub

    <Fact>
    Public Sub ClinicRostersKeepWhatIsSavedLessTheDeletedList()
        Dim clinic = Guid.NewGuid()
        Dim families = {New ClinicRosterFamily() With {.ID = Guid.NewGuid(), .Cln_ID = clinic, .FFFamilyID = 1},
                        New ClinicRosterFamily() With {.ID = Guid.NewGuid(), .Cln_ID = clinic, .FFFamilyID = 2}}
        Dim members = {New ClinicRosterMember() With {.ID = Guid.NewGuid(), .Cln_ID = clinic, .FFMemberID = 11},
                       New ClinicRosterMember() With {.ID = Guid.NewGuid(), .Cln_ID = clinic, .FFMemberID = 12}}

        ' The first save of each pair sends the rows. The second sends only a deleted list with no
        ' row list, which is expected to remove that one row and leave the rest of the clinic's
        ' roster as it was.
        _proxy.SaveRosterFamilyIds(clinic, New FamilyRosterDatasetEntity() With {.ClinicRosterFamilyList = families})
        _proxy.SaveRosterFamilyIds(clinic, New FamilyRosterDatasetEntity() With {.ClinicRosterFamilyDeletedList = {families(0)}})
        _proxy.SaveRosterMemberIds(clinic, New MemberRosterDatasetEntity() With {.ClinicRosterMemberList = members})
        _proxy.SaveRosterMemberIds(clinic, New MemberRosterDatasetEntity() With {.ClinicRosterMemberDeletedList = {members(1)}})

        ' Families 1 and 2 were saved and 1 deleted, leaving 2; FFFamilyID is read through .Value
        ' while FFMemberID is compared directly.
        Assert.Equal({2}, _proxy.GetRosterFamilyIds(clinic).ClinicRosterFamilyList.Select(Function(r) r.FFFamilyID.Value))
        ' Members 11 and 12 were saved and 12 deleted, leaving 11.
        Assert.Equal({11}, _proxy.GetRosterMemberIds(clinic).ClinicRosterMemberList.Select(Function(r) r.FFMemberID))
        ' An unknown clinic is expected to give an empty list rather than Nothing, since
        ' Assert.Empty fails on Nothing.
        Assert.Empty(_proxy.GetRosterFamilyIds(Guid.NewGuid()).ClinicRosterFamilyList)
        ' Even an empty roster save is expected to go out to the service, since it must report the
        ' lost connection.
        AssertReportedWithoutAWorkItem(Sub(proxy) proxy.SaveRosterFamilyIds(clinic, New FamilyRosterDatasetEntity()))
        AssertReportedWithoutAWorkItem(Sub(proxy) proxy.SaveRosterMemberIds(clinic, New MemberRosterDatasetEntity()))
    End Sub

    <Fact>
    Public Sub CertificationSnapshotsAreReadByFamilyMember()
        Dim member = Guid.NewGuid()
        ' Two snapshots are saved in one call, only the first for the member read below.
        _proxy.SaveCertificationSnapshot(New CertificationSnapshotDataSetEntity() With {.CertificationSnapshotList = {
            New CertificationSnapshot() With {.ID = Guid.NewGuid(), .FMem_ID = member, .CertTypeCd = "INIT"},
            New CertificationSnapshot() With {.ID = Guid.NewGuid(), .FMem_ID = Guid.NewGuid(), .CertTypeCd = "RECERT"}}})

        Dim snapshots = _proxy.GetCertificationSnapshotByFamilyMemberId(member).CertificationSnapshotList

        ' The RECERT snapshot of the other member is expected to be filtered out.
        Assert.Equal({"INIT"}, snapshots.Select(Function(s) s.CertTypeCd))
    End Sub

    <Fact>
    Public Sub TheStatewideListShowsTheMember()
        Saved(2005, "Hal Ortiz")

        ' 20050 is Hal's FFMemberID, 2005*10+0; Single fails unless exactly one row comes back.
        Dim rows = _proxy.GetStatewideListByFFMemberId(20050).StatewideListList

        ' First and last name come back as separate fields and are joined here only for the check.
        Assert.Equal("Hal Ortiz", rows.Single().FirstName & " " & rows.Single().LastName)
        Assert.Equal(2005, rows.Single().FFFamilyID)
    End Sub

    <Fact>
    Public Sub EBTCardsAreReadByOneNumberOrTwo()
        _proxy.SaveEBTCard(New EBTCardDataSetEntity() With {.EBTCardList = {
            New EBTCard() With {.ID = Guid.NewGuid(), .CardNr = 7001D}, New EBTCard() With {.ID = Guid.NewGuid(), .CardNr = 7002D},
            New EBTCard() With {.ID = Guid.NewGuid(), .CardNr = 7003D}}})

        ' Three cards are saved; the one-number overload is expected to return just the card asked
        ' for.
        Assert.Equal({7002D}, _proxy.GetEBTCardByCardNumber(7002D).EBTCardList.Select(Function(c) c.CardNr))
        ' The two-number overload must not act as a range: 7002 lies between 7001 and 7003 and is
        ' expected to be absent. Results are sorted because their order is not part of the check.
        Assert.Equal({7001D, 7003D}, _proxy.GetEBTCardByCardNumber(7001D, 7003D).EBTCardList.Select(Function(c) c.CardNr).OrderBy(Function(n) n))
        ' Both overloads stand in the module's own service contract, each as an operation of its own.
        Assert.Equal(2, ContractDescription.GetContract(GetType(IClinicProxyService)).Operations.Where(Function(o) o.SyncMethod.Name = "GetEBTCardByCardNumber").Count())
    End Sub

    <Fact>
    Public Sub ManualFoodInstrumentsAreReadByTheirNumbers()
        _proxy.ManualFIUpdate(New ManualFIDataSetEntity() With {.FIList = {
            New FI() With {.ID = Guid.NewGuid(), .FI_Nr = "M100"}, New FI() With {.ID = Guid.NewGuid(), .FI_Nr = "M200"},
            New FI() With {.ID = Guid.NewGuid(), .FI_Nr = "M300"}}})

        ' Both numbers go in one comma-separated string with a space after the comma, and both are
        ' expected to match despite the space, with M200 left out.
        Dim found = _proxy.GetManualFIByFINumbers("M100, M300").FIList

        Assert.Equal({"M100", "M300"}, found.Select(Function(f) f.FI_Nr).OrderBy(Function(n) n))
        ' Like the roster saves, an empty update still needs the connection.
        AssertReportedWithoutAWorkItem(Sub(proxy) proxy.ManualFIUpdate(New ManualFIDataSetEntity()))
    End Sub

    ''' <summary>
    ''' Saves a one-member family with one income row and one clinic link, both pointing at the
    ''' family's ID. Card 8001 and the given economic unit and clinic are what the two tests below
    ''' look up.
    ''' </summary>
    Private Function SavedWithIncome(ByVal FFFamilyId As Integer, ByVal economicUnit As Long, ByVal clinic As Guid) As BenefitFamilyDatasetEntity
        Dim entity = NewFamily(FFFamilyId, "Ida Quinn")
        Dim family = entity.BenefitFamilyList(0)
        family.IncomeFamilyList = {New IncomeFamily() With {.ID = Guid.NewGuid(), .BFam_ID = family.ID, .EconomicUnitNr = economicUnit, .CardNr = 8001D, .Description = "Quinn"}}
        family.FamilyClinicList = {New FamilyClinic() With {.ID = Guid.NewGuid(), .BFam_ID = family.ID, .Cln_ID = clinic}}
        Return _proxy.SaveBenefitFamily(entity, False, False, False)
    End Function

    <Fact>
    Public Sub BenefitsAvailableAreThoseOfTheEconomicUnitAndClinic()
        Dim clinic = Guid.NewGuid()
        SavedWithIncome(2006, 90061, clinic)

        ' The economic unit goes in as the text "90061" while the income row stores it as a Long;
        ' a match is expected only together with the right clinic, as the check with a new clinic
        ' Guid shows.
        Dim rows = _proxy.GetBenefitsAvailable(Nothing, clinic, Nothing, "90061").BenefitsAvailableList

        Assert.Equal(90061L, rows.Single().EconomicUnitNr)
        ' ActiveCardNumber is expected to carry the income row's CardNr, 8001.
        Assert.Equal(8001D, rows.Single().ActiveCardNumber)
        Assert.Empty(_proxy.GetBenefitsAvailable(Nothing, Guid.NewGuid(), Nothing, "90061").BenefitsAvailableList)
    End Sub

    <Fact>
    Public Sub TheClinicOfAnEconomicUnitIsItsFamilysClinic()
        Dim clinic = Guid.NewGuid()
        SavedWithIncome(2007, 90071, clinic)

        ' The id is expected to be the clinic linked to the family that owns economic unit 90071.
        Assert.Equal(clinic, _proxy.GetClinicIdByEconmicUnitNumber(90071))
        ' 90079 was never saved, so the Nullable result is expected to have no value rather than
        ' to throw.
        Assert.False(_proxy.GetClinicIdByEconmicUnitNumber(90079).HasValue)
    End Sub

    <Fact>
    Public Sub AScannedDocumentIsFoundAmongTheSavedFamilies()
        Dim entity = NewFamily(2008, "Jo Reyes")
        ' The document's BFam_ID is the envelope's FamilyId, which NewFamily sets to the family
        ' row's ID.
        Dim document As New ScannedDocument() With {.ID = Guid.NewGuid(), .BFam_ID = entity.FamilyId, .Description = "Proof of address"}
        entity.BenefitFamilyList(0).ScannedDocumentList = {document}
        _proxy.SaveBenefitFamily(entity, False, False, False)

        ' The document is read back by its own ID, not by its family's.
        Assert.Equal("Proof of address", _proxy.GetScannedDocument(document.ID).ScannedDocumentList.Single().Description)
    End Sub

    <Fact>
    Public Sub TheWaitingListShowsWhoWasPutOnItUntilRemoved()
        Dim entity = NewFamily(2009, "Kai Lund", "Liv Lund")
        ' Kai's single participant gets a participant type code used only by this test, so the
        ' waiting-list searches below can find Kai alone.
        entity.BenefitFamilyList(0).FamilyMemberList(0).ParticipantList(0).ParticipantTypeList = {New ParticipantType() With {.ID = Guid.NewGuid(), .ParticipantTypeCD = "C2009"}}
        _proxy.SaveBenefitFamily(entity, False, False, False)
        ' Taken from the local entity, since NewFamily assigns every ID on the client before the
        ' save.
        Dim kai = entity.BenefitFamilyList(0).FamilyMemberList(0).ParticipantList(0)

        ' Each update carries its own new Guid as the second argument; the Add and Remove actions
        ' are given as text.
        _proxy.WaitingListUpdate({New WaitingListUpdateParticipant() With {.Part_ID = kai.ID, .Action = "Add"}}.ToList(), Guid.NewGuid())
        Dim listed = _proxy.WaitingListSearch(Nothing, Nothing, "C2009", Nothing, Nothing, Nothing).WaitingListSearchList
        _proxy.WaitingListUpdate({New WaitingListUpdateParticipant() With {.Part_ID = kai.ID, .Action = "Remove"}}.ToList(), Guid.NewGuid())

        Assert.Equal("Kai", listed.Single().Firstname)
        Assert.Equal(kai.ID, listed.Single().PartID)
        ' After Remove the same search is expected to find no one.
        Assert.Empty(_proxy.WaitingListSearch(Nothing, Nothing, "C2009", Nothing, Nothing, Nothing).WaitingListSearchList)
    End Sub

    <Fact>
    Public Sub PeerCounsellorAssignmentsShowInTheirSearches()
        Dim assigned = Saved(2010, "Mia Falk")
        Dim unassigned = Saved(2011, "Mia Dunn")
        Dim counsellor = Guid.NewGuid()

        ' Only Mia Falk's family gets the counsellor.
        _proxy.BFPCAssignment({New BFPCAssignment() With {.BFam_ID = assigned.FamilyId, .BFPC_ID = counsellor}}.ToList(), Guid.NewGuid())
        ' With every filter Nothing, all assignments in the shared store come back, so the row is
        ' picked by FFFamilyID 2010 rather than by a plain Single.
        Dim assignments = _proxy.BFPCAssignmentSearch(Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing).BFPCAssigmentSearchList
        ' The search filters on first name "Mia", which both families share; with these flags it
        ' is expected to return only the unassigned family, Dunn, and a TotalCount of one.
        Dim caseload = _proxy.BFPCCaseloadSearch(Nothing, Nothing, False, Nothing, "Mia", Nothing, Nothing, Nothing, True, False, Nothing)

        Assert.Equal(counsellor, assignments.Single(Function(r) r.FFFamilyID = 2010).BFPCID)
        Assert.Equal({"Dunn"}, caseload.BFPCCaseloadSearchList.Select(Function(r) r.Lastname))
        Assert.Equal(1, caseload.TotalCount)
    End Sub

    <Fact>
    Public Sub TodaysAppointmentsAreMarkedSeen()
        Dim entity = NewFamily(2012, "Ned Ames")
        ' StartTime is the moment the test runs, so this appointment falls on today; the second is
        ' two days later and must not change.
        Dim today As New Appointment() With {.ID = Guid.NewGuid(), .BFam_ID = entity.FamilyId, .StartTime = DateTimeOffset.Now, .AppointmentStatusCd = "BOOKED"}
        Dim later As New Appointment() With {.ID = Guid.NewGuid(), .BFam_ID = entity.FamilyId, .StartTime = DateTimeOffset.Now.AddDays(2), .AppointmentStatusCd = "BOOKED"}
        entity.AppointmentList = {today, later}
        _proxy.SaveBenefitFamily(entity, False, False, False)
        Dim staff = Guid.NewGuid()

        ' The staff id passed here is expected back as ModifyStfpID on the changed appointment.
        _proxy.UpdateAppointmentForTodayToSeen(entity.FamilyId, staff)

        Dim appointments = _proxy.GetBenefitFamilyById(entity.FamilyId, False, False, False).AppointmentList
        ' Appointments are expected back in the order saved: today's now SEEN, the later one still
        ' BOOKED.
        Assert.Equal({"SEEN", "BOOKED"}, appointments.Select(Function(a) a.AppointmentStatusCd))
        Assert.Equal(staff, appointments(0).ModifyStfpID)
    End Sub

    <Fact>
    Public Sub FamilySearchesFindTheFamilyByEachCriterion()
        Dim entity = NewFamily(2013, "Ola Berg", "Per Berg")
        ' The address row gets only an ID and the zip code the advanced searches filter on.
        entity.BenefitFamilyList(0).FamilyAddressList = {New FamilyAddress() With {.ID = Guid.NewGuid(), .ZipCode = "55013"}}
        _proxy.SaveBenefitFamily(entity, False, False, False)

        ' The first argument is the FFFamilyId; both members are expected back, one row each.
        Dim simple = _proxy.SimpleSearch(2013, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing).FamilySearchResultList
        ' Last and first name are given in other casing than saved, "berg" and "OLA", and are
        ' still expected to match, together with zip 55013.
        Dim advanced = _proxy.AdvancedSearch(Nothing, Nothing, Nothing, Nothing, Nothing, "berg", "OLA", Nothing, "55013", Nothing, Nothing).FamilySearchResultList
        ' The same names with another zip must find nothing, so the zip narrows the result.
        Dim otherZip = _proxy.AdvancedSearch(Nothing, Nothing, Nothing, Nothing, Nothing, "Berg", "Ola", Nothing, "55099", Nothing, Nothing).FamilySearchResultList
        ' 20131 is Per's FFMemberID, 2013*10+1; with the last name it is expected to pick Per and
        ' not Ola.
        Dim sketch = _proxy.ParticipantSketchSearch(Nothing, Nothing, Nothing, Nothing, "Berg", Nothing, Nothing, Nothing, Nothing, Nothing, 20131).FamilySearchResultList

        Assert.Equal({"Ola", "Per"}, simple.Select(Function(r) r.FirstName))
        Assert.Equal(entity.FamilyId, advanced.Single().BFam_ID)
        Assert.Empty(otherZip)
        Assert.Equal("Per", sketch.Single().FirstName)
    End Sub

    <Fact>
    Public Sub ParticipantRetrievalSearchesFindMembersOfOtherFamilies()
        Saved(2014, "Quin Roth")

        ' 20140 is Quin's FFMemberID, 2014*10+0.
        Dim simple = _proxy.RetrieveParticipantSimpleSearch(Nothing, Nothing, 20140, Nothing).RetParticipantSimpleSearchList
        Dim advanced = _proxy.RetrieveParticipantAdvancedSearch(Nothing, Nothing, Nothing, "Roth", "Quin", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing).RetParticipantAdvSearchList
        ' Giving Quin's own family, 2014, as the first argument is expected to leave Quin out,
        ' since this search is for members of other families.
        Dim fromOwnFamily = _proxy.RetrieveParticipantAdvancedSearch(2014, Nothing, Nothing, "Roth", "Quin", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing).RetParticipantAdvSearchList

        Assert.Equal(2014, simple.Single().FFFamilyID)
        Assert.Equal(1, advanced.Single().ResultCount)
        Assert.Empty(fromOwnFamily)
    End Sub

    <Fact>
    Public Sub DualParticipantSearchMatchesAPrefixOnlyWhenWild()
        Saved(2015, "Rosalind Vance")

        ' With the wild flag, "Ros" is expected to match Rosalind as a prefix, the lower-case
        ' "vance" to match Vance, and "F" to match the SexCd that NewFamily gives every
        ' participant.
        Dim wild = _proxy.DualParticipantSearch("Ros", True, "vance", False, "F", Nothing).DualParticipantSearchList
        ' Without the wild flag "Ros" must equal the whole first name, so nothing is found.
        Dim exact = _proxy.DualParticipantSearch("Ros", False, "Vance", False, Nothing, Nothing).DualParticipantSearchList

        Assert.Equal(2015, wild.Single().FFFamilyID)
        Assert.Empty(exact)
    End Sub

    <Fact>
    Public Sub InvestigatorFamilySearchFindsTheFamiliesOfTheCode()
        Dim entity = NewFamily(2016, "Sam Ivers")
        ' The investigator code is used only by this test, so Single finds only this family.
        entity.BenefitFamilyList(0).InvestigatorCd = "INV2016"
        _proxy.SaveBenefitFamily(entity, False, False, False)

        Dim rows = _proxy.InvestigatorFamilySearch(Nothing, "INV2016").InvestigatorFamilySearchList

        Assert.Equal(2016, rows.Single().FFFamilyId)
        Assert.Equal(entity.FamilyId, rows.Single().BFamID)
    End Sub

End Class
