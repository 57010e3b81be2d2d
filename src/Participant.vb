' Carries one participant record and every child record collection attached to it across a service
' boundary as a single serializable data contract. Most child types come as a pair of arrays, one
' named ...List and one named ...DeletedList. Both arrays travel together in the same message, but
' nothing in this class moves items between them, checks them against each other or checks for
' overlap. Alongside the arrays sit scalar fields: identifiers, audit dates and staff IDs, codes,
' and flags. Some of these are nullable and some are not. Every property only stores into or
' returns its backing field, so any rule about consistency between members has to be kept by the
' code that fills or reads the object.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' The contract name and namespace fix the XML element and namespace. No DataMember sets Name or
''' Order, so each member goes on the wire under its property name, in alphabetical order.
''' </summary>
<DataContract(Name:="Participant", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0")> _
<Global.System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class Participant
    Inherits WICBusinessObject
    
    ''' <summary>
    ''' Starts as Nothing, not an empty array. Callers that loop over this array or any other array
    ''' member must handle Nothing as well as a zero-length array.
    ''' </summary>
    Private AdjunctEligibilityDeletedListField() As AdjunctEligibility
    
    ''' <summary>
    ''' Holds AdjunctEligibility records, the type whose properties include their own Part_ID. No
    ''' code here checks that each item's Part_ID equals this participant's ID.
    ''' </summary>
    Private AdjunctEligibilityListField() As AdjunctEligibility
    
    Private AnthroDeletedListField() As Anthro
    
    Private AnthroListField() As Anthro
    
    Private ApplicationDeletedListField() As Application
    
    Private ApplicationListField() As Application
    
    Private BloodWorkDeletedListField() As BloodWork
    
    Private BloodWorkListField() As BloodWork
    
    Private BreastfeedingDeletedListField() As Breastfeeding
    
    Private BreastfeedingListField() As Breastfeeding
    
    ''' <summary>
    ''' DateTimeOffset keeps the offset that was supplied with the time. The serializer writes it as
    ''' a date-time paired with an offset in minutes, unlike the plain Date audit fields further
    ''' down.
    ''' </summary>
    Private ChildCertificationDtField As System.Nullable(Of System.DateTimeOffset)
    
    ''' <summary>
    ''' Nullable, so Nothing (never answered) stays distinct from False. ChildCertificationDt is
    ''' stored independently, and no code here links a date to a True flag.
    ''' </summary>
    Private ChildCertificationInField As System.Nullable(Of Boolean)
    
    Private CommentDeletedListField() As Comment
    
    Private CommentListField() As Comment
    
    Private CompletedNtrEdDeletedListField() As CompletedNtrEd
    
    Private CompletedNtrEdListField() As CompletedNtrEd
    
    ''' <summary>
    ''' Nothing when no date was given. No code here ties it to any pregnancy record in
    ''' PregnancyList.
    ''' </summary>
    Private ExpectedBirthDtField As System.Nullable(Of System.DateTimeOffset)
    
    Private FCPNutritionEducationDeletedListField() As FCPNutritionEducation
    
    Private FCPNutritionEducationListField() As FCPNutritionEducation
    
    Private FIDeletedListField() As FI
    
    ''' <summary>
    ''' Kept as a free string with no list of allowed values checked here. Any value, including
    ''' Nothing or an empty string, is stored and sent unchanged.
    ''' </summary>
    Private FIIssuanceCdField As String
    
    Private FIListField() As FI
    
    Private FMCheckBookDeletedListField() As FMCheckBook
    
    Private FMCheckBookListField() As FMCheckBook
    
    ''' <summary>
    ''' A plain Boolean, so a missing element deserializes as False rather than as "unknown", unlike
    ''' the nullable flags in this class.
    ''' </summary>
    Private FMEligibleInField As Boolean
    
    ''' <summary>
    ''' A non-nullable Guid, so when it is unset it reads as Guid.Empty rather than Nothing. Compare
    ''' MomPart_ID, which can hold Nothing.
    ''' </summary>
    Private FMem_IDField As System.Guid
    
    ''' <summary>
    ''' Stored separately from FosterChildDt and FosterChildIn. Nothing here updates this date when
    ''' the flag or the other date changes.
    ''' </summary>
    Private FosterChildChangeDtField As System.Nullable(Of System.DateTimeOffset)
    
    Private FosterChildDtField As System.Nullable(Of System.DateTimeOffset)
    
    Private FosterChildInField As Boolean
    
    ''' <summary>
    ''' Nullable flag: Nothing, True and False are three distinct states that each survive
    ''' serialization.
    ''' </summary>
    Private HispanicInField As System.Nullable(Of Boolean)
    
    ''' <summary>
    ''' Defaults to Guid.Empty when never assigned. Nothing in this class generates or checks the
    ''' value.
    ''' </summary>
    Private IDField As System.Guid
    
    ''' <summary>
    ''' A non-nullable Date, so a record that never had it set carries DateTime.MinValue instead of
    ''' an absent value.
    ''' </summary>
    Private InsertDtField As Date
    
    Private InsertStfpIDField As System.Guid
    
    Private InterviewChildDeletedListField() As InterviewChild
    
    Private InterviewChildListField() As InterviewChild
    
    Private InterviewInfantDeletedListField() As InterviewInfant
    
    Private InterviewInfantListField() As InterviewInfant
    
    Private InterviewPPBFDeletedListField() As InterviewPPBF
    
    Private InterviewPPBFListField() As InterviewPPBF
    
    Private InterviewPregnantDeletedListField() As InterviewPregnant
    
    Private InterviewPregnantListField() As InterviewPregnant
    
    ''' <summary>
    ''' Nullable like HispanicIn, so an unanswered value is sent as nil rather than coerced to
    ''' False.
    ''' </summary>
    Private MENAInField As System.Nullable(Of Boolean)
    
    Private MiscarriageInField As System.Nullable(Of Boolean)
    
    Private ModifyDtField As Date
    
    Private ModifyStfpIDField As System.Guid
    
    ''' <summary>
    ''' Stored on its own beside MomPart_ID. No code here looks up the name from that ID or keeps
    ''' the two in step.
    ''' </summary>
    Private MomFullNameField As String
    
    ''' <summary>
    ''' Nullable, unlike FMem_ID: Nothing means no linked record. A Guid.Empty value would still
    ''' count as present, because HasValue would be True.
    ''' </summary>
    Private MomPart_IDField As System.Nullable(Of System.Guid)
    
    Private OrientationCdField As String
    
    ''' <summary>
    ''' Free text stored beside SexCd without any check that the two agree.
    ''' </summary>
    Private OtherGenderField As String
    
    ''' <summary>
    ''' Free text kept independent of OrientationCd. Either can be set while the other is Nothing.
    ''' </summary>
    Private OtherOrientationField As String
    
    Private ParticipantBenefitRestrictionDeletedListField() As ParticipantBenefitRestriction
    
    Private ParticipantBenefitRestrictionListField() As ParticipantBenefitRestriction
    
    Private ParticipantCarePlanDeletedListField() As ParticipantCarePlan
    
    Private ParticipantCarePlanListField() As ParticipantCarePlan
    
    Private ParticipantEBTIssuanceDeletedListField() As ParticipantEBTIssuance
    
    Private ParticipantEBTIssuanceListField() As ParticipantEBTIssuance
    
    Private ParticipantHearingDeletedListField() As ParticipantHearing
    
    Private ParticipantHearingListField() As ParticipantHearing
    
    Private ParticipantIdentityDeletedListField() As ParticipantIdentity
    
    Private ParticipantIdentityListField() As ParticipantIdentity
    
    Private ParticipantIncFamilyDeletedListField() As ParticipantIncFamily
    
    Private ParticipantIncFamilyListField() As ParticipantIncFamily
    
    Private ParticipantRXDeletedListField() As ParticipantRX
    
    Private ParticipantRXListField() As ParticipantRX
    
    Private ParticipantRaceDeletedListField() As ParticipantRace
    
    Private ParticipantRaceListField() As ParticipantRace
    
    Private ParticipantReferralDeletedListField() As ParticipantReferral
    
    Private ParticipantReferralListField() As ParticipantReferral
    
    Private ParticipantRetrievalDeletedListField() As ParticipantRetrieval
    
    Private ParticipantRetrievalListField() As ParticipantRetrieval
    
    Private ParticipantSanctionDeletedListField() As ParticipantSanction
    
    Private ParticipantSanctionListField() As ParticipantSanction
    
    Private ParticipantScannedDocumentDeletedListField() As ParticipantScannedDocument
    
    Private ParticipantScannedDocumentListField() As ParticipantScannedDocument
    
    Private ParticipantSurveyDeletedListField() As ParticipantSurvey
    
    Private ParticipantSurveyListField() As ParticipantSurvey
    
    Private ParticipantTypeDeletedListField() As ParticipantType
    
    Private ParticipantTypeListField() As ParticipantType
    
    Private ParticipantViolationDeletedListField() As ParticipantViolation
    
    Private ParticipantViolationListField() As ParticipantViolation
    
    Private ParticipantWaitlistDeletedListField() As ParticipantWaitlist
    
    Private ParticipantWaitlistListField() As ParticipantWaitlist
    
    Private PregnancyDeletedListField() As Pregnancy
    
    Private PregnancyListField() As Pregnancy
    
    Private ReturnedFormulaDeletedListField() As ReturnedFormula
    
    Private ReturnedFormulaListField() As ReturnedFormula
    
    Private RiskHeaderDeletedListField() As RiskHeader
    
    Private RiskHeaderListField() As RiskHeader
    
    Private SerializedInventoryItemHistoryDeletedListField() As SerializedInventoryItemHistory
    
    Private SerializedInventoryItemHistoryListField() As SerializedInventoryItemHistory
    
    ''' <summary>
    ''' Last of the scalar fields. It holds a code string that is stored and returned exactly as
    ''' given.
    ''' </summary>
    Private SexCdField As String
    
    ''' <summary>
    ''' Like every setter in this class, it uses the implicit value parameter and has no validation.
    ''' </summary>
    <DataMember()>  _
    Public Property AdjunctEligibilityDeletedList() As AdjunctEligibility()
        Get
            ' Returns the stored array reference itself. If a caller changes an element of the
            ' returned array, the change shows through this object and goes out in the next
            ' serialization.
            Return Me.AdjunctEligibilityDeletedListField
        End Get
        Set
            ' Stores the caller's array reference with no copy. For example, if a caller sets a
            ' two-item array and then replaces index 0 in its own variable, this property reports
            ' the new item.
            Me.AdjunctEligibilityDeletedListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds AdjunctEligibility items as a plain array. Adding one record means building a new,
    ''' longer array and assigning it here.
    ''' </summary>
    <DataMember()>  _
    Public Property AdjunctEligibilityList() As AdjunctEligibility()
        Get
            Return Me.AdjunctEligibilityListField
        End Get
        Set
            Me.AdjunctEligibilityListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Like every ...DeletedList property, it is a separate array from its ...List counterpart.
    ''' Putting an item in one does not remove it from the other.
    ''' </summary>
    <DataMember()>  _
    Public Property AnthroDeletedList() As Anthro()
        Get
            Return Me.AnthroDeletedListField
        End Get
        Set
            Me.AnthroDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property AnthroList() As Anthro()
        Get
            Return Me.AnthroListField
        End Get
        Set
            Me.AnthroListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ApplicationDeletedList() As Application()
        Get
            Return Me.ApplicationDeletedListField
        End Get
        Set
            Me.ApplicationDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ApplicationList() As Application()
        Get
            Return Me.ApplicationListField
        End Get
        Set
            Me.ApplicationListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property BloodWorkDeletedList() As BloodWork()
        Get
            Return Me.BloodWorkDeletedListField
        End Get
        Set
            Me.BloodWorkDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property BloodWorkList() As BloodWork()
        Get
            Return Me.BloodWorkListField
        End Get
        Set
            Me.BloodWorkListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property BreastfeedingDeletedList() As Breastfeeding()
        Get
            Return Me.BreastfeedingDeletedListField
        End Get
        Set
            Me.BreastfeedingDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property BreastfeedingList() As Breastfeeding()
        Get
            Return Me.BreastfeedingListField
        End Get
        Set
            Me.BreastfeedingListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Nullable DateTimeOffset: reading .Value while it is Nothing throws
    ''' InvalidOperationException, so use HasValue or GetValueOrDefault first.
    ''' </summary>
    <DataMember()>  _
    Public Property ChildCertificationDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.ChildCertificationDtField
        End Get
        Set
            Me.ChildCertificationDtField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ChildCertificationIn() As System.Nullable(Of Boolean)
        Get
            Return Me.ChildCertificationInField
        End Get
        Set
            Me.ChildCertificationInField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property CommentDeletedList() As Comment()
        Get
            Return Me.CommentDeletedListField
        End Get
        Set
            Me.CommentDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property CommentList() As Comment()
        Get
            Return Me.CommentListField
        End Get
        Set
            Me.CommentListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property CompletedNtrEdDeletedList() As CompletedNtrEd()
        Get
            Return Me.CompletedNtrEdDeletedListField
        End Get
        Set
            Me.CompletedNtrEdDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property CompletedNtrEdList() As CompletedNtrEd()
        Get
            Return Me.CompletedNtrEdListField
        End Get
        Set
            Me.CompletedNtrEdListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds Nothing until assigned. After deserialization it keeps whatever offset the sender
    ''' supplied.
    ''' </summary>
    <DataMember()>  _
    Public Property ExpectedBirthDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.ExpectedBirthDtField
        End Get
        Set
            Me.ExpectedBirthDtField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property FCPNutritionEducationDeletedList() As FCPNutritionEducation()
        Get
            Return Me.FCPNutritionEducationDeletedListField
        End Get
        Set
            Me.FCPNutritionEducationDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property FCPNutritionEducationList() As FCPNutritionEducation()
        Get
            Return Me.FCPNutritionEducationListField
        End Get
        Set
            Me.FCPNutritionEducationListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property FIDeletedList() As FI()
        Get
            Return Me.FIDeletedListField
        End Get
        Set
            Me.FIDeletedListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A code string. Because the serializer orders members alphabetically, it sits on the wire
    ''' between FIDeletedList and FIList.
    ''' </summary>
    <DataMember()>  _
    Public Property FIIssuanceCd() As String
        Get
            Return Me.FIIssuanceCdField
        End Get
        Set
            Me.FIIssuanceCdField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property FIList() As FI()
        Get
            Return Me.FIListField
        End Get
        Set
            Me.FIListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property FMCheckBookDeletedList() As FMCheckBook()
        Get
            Return Me.FMCheckBookDeletedListField
        End Get
        Set
            Me.FMCheckBookDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property FMCheckBookList() As FMCheckBook()
        Get
            Return Me.FMCheckBookListField
        End Get
        Set
            Me.FMCheckBookListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A missing element leaves this False, and it is serialized even when False, because
    ''' EmitDefaultValue is not turned off.
    ''' </summary>
    <DataMember()>  _
    Public Property FMEligibleIn() As Boolean
        Get
            Return Me.FMEligibleInField
        End Get
        Set
            Me.FMEligibleInField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Guid.Empty is serialized like any other value. To tell an unset value apart, a receiver has
    ''' to compare against Guid.Empty.
    ''' </summary>
    <DataMember()>  _
    Public Property FMem_ID() As System.Guid
        Get
            Return Me.FMem_IDField
        End Get
        Set
            Me.FMem_IDField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property FosterChildChangeDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.FosterChildChangeDtField
        End Get
        Set
            Me.FosterChildChangeDtField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property FosterChildDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.FosterChildDtField
        End Get
        Set
            Me.FosterChildDtField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain Boolean beside two nullable foster dates. The flag can be False while FosterChildDt
    ''' holds a date, since no setter here cross-checks them.
    ''' </summary>
    <DataMember()>  _
    Public Property FosterChildIn() As Boolean
        Get
            Return Me.FosterChildInField
        End Get
        Set
            Me.FosterChildInField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the Nullable as stored. Comparing it directly with True gives Nothing, not False,
    ''' when the value is unset.
    ''' </summary>
    <DataMember()>  _
    Public Property HispanicIn() As System.Nullable(Of Boolean)
        Get
            Return Me.HispanicInField
        End Get
        Set
            Me.HispanicInField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Key of this record. Every child array is held directly on this object rather than looked up
    ''' by this value.
    ''' </summary>
    <DataMember()>  _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set
            Me.IDField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set
            Me.InsertDtField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Audit staff identifier. Like ModifyStfpID, it is set only by whoever fills the object; the
    ''' setters here never fill it.
    ''' </summary>
    <DataMember()>  _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set
            Me.InsertStfpIDField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property InterviewChildDeletedList() As InterviewChild()
        Get
            Return Me.InterviewChildDeletedListField
        End Get
        Set
            Me.InterviewChildDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property InterviewChildList() As InterviewChild()
        Get
            Return Me.InterviewChildListField
        End Get
        Set
            Me.InterviewChildListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property InterviewInfantDeletedList() As InterviewInfant()
        Get
            Return Me.InterviewInfantDeletedListField
        End Get
        Set
            Me.InterviewInfantDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property InterviewInfantList() As InterviewInfant()
        Get
            Return Me.InterviewInfantListField
        End Get
        Set
            Me.InterviewInfantListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property InterviewPPBFDeletedList() As InterviewPPBF()
        Get
            Return Me.InterviewPPBFDeletedListField
        End Get
        Set
            Me.InterviewPPBFDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property InterviewPPBFList() As InterviewPPBF()
        Get
            Return Me.InterviewPPBFListField
        End Get
        Set
            Me.InterviewPPBFListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property InterviewPregnantDeletedList() As InterviewPregnant()
        Get
            Return Me.InterviewPregnantDeletedListField
        End Get
        Set
            Me.InterviewPregnantDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property InterviewPregnantList() As InterviewPregnant()
        Get
            Return Me.InterviewPregnantListField
        End Get
        Set
            Me.InterviewPregnantListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Writes Nothing through unchanged. Assigning False afterwards makes HasValue True.
    ''' </summary>
    <DataMember()>  _
    Public Property MENAIn() As System.Nullable(Of Boolean)
        Get
            Return Me.MENAInField
        End Get
        Set
            Me.MENAInField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property MiscarriageIn() As System.Nullable(Of Boolean)
        Get
            Return Me.MiscarriageInField
        End Get
        Set
            Me.MiscarriageInField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A plain Date with no time zone information, unlike the DateTimeOffset date members in this
    ''' class.
    ''' </summary>
    <DataMember()>  _
    Public Property ModifyDt() As Date
        Get
            Return Me.ModifyDtField
        End Get
        Set
            Me.ModifyDtField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set
            Me.ModifyStfpIDField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property MomFullName() As String
        Get
            Return Me.MomFullNameField
        End Get
        Set
            Me.MomFullNameField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Assigning a plain Guid converts it implicitly to a Nullable with HasValue True.
    ''' </summary>
    <DataMember()>  _
    Public Property MomPart_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.MomPart_IDField
        End Get
        Set
            Me.MomPart_IDField = value
        End Set
    End Property
    
    ''' <summary>
    ''' A code string with no check against OtherOrientation. Both values travel independently.
    ''' </summary>
    <DataMember()>  _
    Public Property OrientationCd() As String
        Get
            Return Me.OrientationCdField
        End Get
        Set
            Me.OrientationCdField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property OtherGender() As String
        Get
            Return Me.OtherGenderField
        End Get
        Set
            Me.OtherGenderField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property OtherOrientation() As String
        Get
            Return Me.OtherOrientationField
        End Get
        Set
            Me.OtherOrientationField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantBenefitRestrictionDeletedList() As ParticipantBenefitRestriction()
        Get
            Return Me.ParticipantBenefitRestrictionDeletedListField
        End Get
        Set
            Me.ParticipantBenefitRestrictionDeletedListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' Holds its records as a plain array, in whatever order the caller supplied. Nothing here
    ''' sorts it or removes duplicates.
    ''' </summary>
    <DataMember()>  _
    Public Property ParticipantBenefitRestrictionList() As ParticipantBenefitRestriction()
        Get
            Return Me.ParticipantBenefitRestrictionListField
        End Get
        Set
            Me.ParticipantBenefitRestrictionListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantCarePlanDeletedList() As ParticipantCarePlan()
        Get
            Return Me.ParticipantCarePlanDeletedListField
        End Get
        Set
            Me.ParticipantCarePlanDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantCarePlanList() As ParticipantCarePlan()
        Get
            Return Me.ParticipantCarePlanListField
        End Get
        Set
            Me.ParticipantCarePlanListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantEBTIssuanceDeletedList() As ParticipantEBTIssuance()
        Get
            Return Me.ParticipantEBTIssuanceDeletedListField
        End Get
        Set
            Me.ParticipantEBTIssuanceDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantEBTIssuanceList() As ParticipantEBTIssuance()
        Get
            Return Me.ParticipantEBTIssuanceListField
        End Get
        Set
            Me.ParticipantEBTIssuanceListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantHearingDeletedList() As ParticipantHearing()
        Get
            Return Me.ParticipantHearingDeletedListField
        End Get
        Set
            Me.ParticipantHearingDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantHearingList() As ParticipantHearing()
        Get
            Return Me.ParticipantHearingListField
        End Get
        Set
            Me.ParticipantHearingListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantIdentityDeletedList() As ParticipantIdentity()
        Get
            Return Me.ParticipantIdentityDeletedListField
        End Get
        Set
            Me.ParticipantIdentityDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantIdentityList() As ParticipantIdentity()
        Get
            Return Me.ParticipantIdentityListField
        End Get
        Set
            Me.ParticipantIdentityListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantIncFamilyDeletedList() As ParticipantIncFamily()
        Get
            Return Me.ParticipantIncFamilyDeletedListField
        End Get
        Set
            Me.ParticipantIncFamilyDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantIncFamilyList() As ParticipantIncFamily()
        Get
            Return Me.ParticipantIncFamilyListField
        End Get
        Set
            Me.ParticipantIncFamilyListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantRXDeletedList() As ParticipantRX()
        Get
            Return Me.ParticipantRXDeletedListField
        End Get
        Set
            Me.ParticipantRXDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantRXList() As ParticipantRX()
        Get
            Return Me.ParticipantRXListField
        End Get
        Set
            Me.ParticipantRXListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantRaceDeletedList() As ParticipantRace()
        Get
            Return Me.ParticipantRaceDeletedListField
        End Get
        Set
            Me.ParticipantRaceDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantRaceList() As ParticipantRace()
        Get
            Return Me.ParticipantRaceListField
        End Get
        Set
            Me.ParticipantRaceListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantReferralDeletedList() As ParticipantReferral()
        Get
            Return Me.ParticipantReferralDeletedListField
        End Get
        Set
            Me.ParticipantReferralDeletedListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The wire order of this pair follows the alphabetical rule: ParticipantReferralDeletedList is
    ''' written before ParticipantReferralList.
    ''' </summary>
    <DataMember()>  _
    Public Property ParticipantReferralList() As ParticipantReferral()
        Get
            Return Me.ParticipantReferralListField
        End Get
        Set
            Me.ParticipantReferralListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantRetrievalDeletedList() As ParticipantRetrieval()
        Get
            Return Me.ParticipantRetrievalDeletedListField
        End Get
        Set
            Me.ParticipantRetrievalDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantRetrievalList() As ParticipantRetrieval()
        Get
            Return Me.ParticipantRetrievalListField
        End Get
        Set
            Me.ParticipantRetrievalListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantSanctionDeletedList() As ParticipantSanction()
        Get
            Return Me.ParticipantSanctionDeletedListField
        End Get
        Set
            Me.ParticipantSanctionDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantSanctionList() As ParticipantSanction()
        Get
            Return Me.ParticipantSanctionListField
        End Get
        Set
            Me.ParticipantSanctionListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantScannedDocumentDeletedList() As ParticipantScannedDocument()
        Get
            Return Me.ParticipantScannedDocumentDeletedListField
        End Get
        Set
            Me.ParticipantScannedDocumentDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantScannedDocumentList() As ParticipantScannedDocument()
        Get
            Return Me.ParticipantScannedDocumentListField
        End Get
        Set
            Me.ParticipantScannedDocumentListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantSurveyDeletedList() As ParticipantSurvey()
        Get
            Return Me.ParticipantSurveyDeletedListField
        End Get
        Set
            Me.ParticipantSurveyDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantSurveyList() As ParticipantSurvey()
        Get
            Return Me.ParticipantSurveyListField
        End Get
        Set
            Me.ParticipantSurveyListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantTypeDeletedList() As ParticipantType()
        Get
            Return Me.ParticipantTypeDeletedListField
        End Get
        Set
            Me.ParticipantTypeDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantTypeList() As ParticipantType()
        Get
            Return Me.ParticipantTypeListField
        End Get
        Set
            Me.ParticipantTypeListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantViolationDeletedList() As ParticipantViolation()
        Get
            Return Me.ParticipantViolationDeletedListField
        End Get
        Set
            Me.ParticipantViolationDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantViolationList() As ParticipantViolation()
        Get
            Return Me.ParticipantViolationListField
        End Get
        Set
            Me.ParticipantViolationListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantWaitlistDeletedList() As ParticipantWaitlist()
        Get
            Return Me.ParticipantWaitlistDeletedListField
        End Get
        Set
            Me.ParticipantWaitlistDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ParticipantWaitlistList() As ParticipantWaitlist()
        Get
            Return Me.ParticipantWaitlistListField
        End Get
        Set
            Me.ParticipantWaitlistListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property PregnancyDeletedList() As Pregnancy()
        Get
            Return Me.PregnancyDeletedListField
        End Get
        Set
            Me.PregnancyDeletedListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' May be Nothing, empty or populated. ExpectedBirthDt and MiscarriageIn are kept on the
    ''' participant itself and are not derived from these items.
    ''' </summary>
    <DataMember()>  _
    Public Property PregnancyList() As Pregnancy()
        Get
            Return Me.PregnancyListField
        End Get
        Set
            Me.PregnancyListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ReturnedFormulaDeletedList() As ReturnedFormula()
        Get
            Return Me.ReturnedFormulaDeletedListField
        End Get
        Set
            Me.ReturnedFormulaDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property ReturnedFormulaList() As ReturnedFormula()
        Get
            Return Me.ReturnedFormulaListField
        End Get
        Set
            Me.ReturnedFormulaListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property RiskHeaderDeletedList() As RiskHeader()
        Get
            Return Me.RiskHeaderDeletedListField
        End Get
        Set
            Me.RiskHeaderDeletedListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property RiskHeaderList() As RiskHeader()
        Get
            Return Me.RiskHeaderListField
        End Get
        Set
            Me.RiskHeaderListField = value
        End Set
    End Property
    
    <DataMember()>  _
    Public Property SerializedInventoryItemHistoryDeletedList() As SerializedInventoryItemHistory()
        Get
            Return Me.SerializedInventoryItemHistoryDeletedListField
        End Get
        Set
            Me.SerializedInventoryItemHistoryDeletedListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The last array member. Like every other collection here, it is stored by reference and not
    ''' copied.
    ''' </summary>
    <DataMember()>  _
    Public Property SerializedInventoryItemHistoryList() As SerializedInventoryItemHistory()
        Get
            Return Me.SerializedInventoryItemHistoryListField
        End Get
        Set
            Me.SerializedInventoryItemHistoryListField = value
        End Set
    End Property
    
    ''' <summary>
    ''' The final property, serialized after the SerializedInventoryItemHistory pair under the
    ''' alphabetical ordering. Any string, including Nothing, is accepted.
    ''' </summary>
    <DataMember()>  _
    Public Property SexCd() As String
        Get
            Return Me.SexCdField
        End Get
        Set
            Me.SexCdField = value
        End Set
    End Property
End Class
