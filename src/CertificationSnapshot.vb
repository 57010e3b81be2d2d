' Defines a data-contract object that carries one flat record of person, address, income,
' measurement and certification values, serialized by DataContractSerializer under the name and
' XML namespace given in the attribute. It has no behavior: every member is an auto-property
' marked DataMember, so the serializer reads and writes each one under its own property name.
' Values the sender may lack are Nullable, which lets a receiver tell an unknown date, measurement
' or flag from a real zero or False.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' Name and Namespace fix the wire contract, so changing either one, or renaming a property, breaks
''' peers that still use the old names; the class name itself can change without affecting the wire.
''' DebuggerStepThrough makes the debugger step over these accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), DataContract(Name:="CertificationSnapshot", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> Public Class CertificationSnapshot
     Inherits WICBusinessObject

#Region "Properties"
    ''' <summary>
    ''' No Order is set, so the serializer writes members in ordinal name order, with uppercase
    ''' before lowercase; BFActionCd through BWStfpID therefore come before BirthDt. The declaration
    ''' order here follows that order but does not control it.
    ''' </summary>
    <DataMember()> Public Property ActualDeliveryDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property AnthCollectedDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property AnthRecordedDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property AnthStfpID As Nullable(Of Guid)
    <DataMember()> Public Property ApplicationDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property ApplicationTypeCd As String
    <DataMember()> Public Property ApplyIn As Nullable(Of Boolean)
    <DataMember()> Public Property BFActionCd As String
    ''' <summary>
    ''' BFEverIn and BFNowIn are plain Boolean, unlike ApplyIn, so an omitted value arrives as False
    ''' and cannot be told apart from a False that was sent.
    ''' </summary>
    <DataMember()> Public Property BFEverIn As Boolean
    <DataMember()> Public Property BFNowIn As Boolean
    <DataMember()> Public Property BFRecordedDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property BWRecordedDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property BWStfpID As Nullable(Of Guid)
    <DataMember()> Public Property BirthDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property BirthHeightInches As Nullable(Of Decimal)
    <DataMember()> Public Property BirthWeightLBS As Nullable(Of Decimal)
    <DataMember()> Public Property CategoricalEligibilityEndDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property CertStfpID As Nullable(Of Guid)
    <DataMember()> Public Property CertTypeCd As String
    <DataMember()> Public Property CertificationCategoryCd As String
    <DataMember()> Public Property CertificationEndDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property CertificationStartDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property City As String
    <DataMember()> Public Property CollectionDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property CountyNm As String
    <DataMember()> Public Property EligRecordedDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property EligStfpID As Nullable(Of Guid)
    <DataMember()> Public Property ExpectedDeliveryDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property FAddEffectiveDt As Nullable(Of DateTimeOffset)
    ''' <summary>
    ''' FFMemberID is an Integer while FMem_ID is a Guid; they are separate members, and neither is
    ''' filled from the other here.
    ''' </summary>
    <DataMember()> Public Property FFMemberID As Nullable(Of Integer)
    <DataMember()> Public Property FIIssuanceCd As String
    <DataMember()> Public Property FMem_ID As Nullable(Of Guid)
    <DataMember()> Public Property FirstName As String
    <DataMember()> Public Property FoodStampIn As Boolean
    <DataMember()> Public Property GestationalAgeAdjustmentWeek As Nullable(Of Decimal)
    <DataMember()> Public Property HeightInches As Nullable(Of Decimal)
    <DataMember()> Public Property Hematocrit As Nullable(Of Decimal)
    <DataMember()> Public Property Hemoglobin As Nullable(Of Decimal)
    <DataMember()> Public Property HighRiskIn As Boolean
    <DataMember()> Public Property HispanicIn As Nullable(Of Boolean)
    <DataMember()> Public Property HouseholdSizeNr As Nullable(Of Int16)
    ''' <summary>
    ''' ID and InsertStfpID are non-nullable Guids, so they always hold a value, even when the
    ''' sender leaves them out.
    ''' </summary>
    <DataMember()> Public Property ID As Guid
    <DataMember()> Public Property IDStfpID As Nullable(Of Guid)
    <DataMember()> Public Property IncDetailRecordedDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property IncStfpID As Nullable(Of Guid)
    <DataMember()> Public Property IncomeFamilyDesc As String
    ''' <summary>
    ''' InsertDt is a plain Date with no offset, unlike the DateTimeOffset fields, so it carries no
    ''' time-zone information on the wire.
    ''' </summary>
    <DataMember()> Public Property InsertDt As Date
    <DataMember()> Public Property InsertStfpID As Guid
    <DataMember()> Public Property LastMenstrualPeriod As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property LastName As String
    <DataMember()> Public Property MVRecordedDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property MedicalAssistanceID As String
    <DataMember()> Public Property MedicalAssistanceIn As Boolean
    <DataMember()> Public Property ModelRxName As String
    <DataMember()> Public Property NoTestPerformedCd As String
    <DataMember()> Public Property PGFirstName As String
    <DataMember()> Public Property PGLastName As String
    <DataMember()> Public Property PTypRecordedDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property ParticipantTypeCd As String
    <DataMember()> Public Property PhysicallySeenCd As String
    <DataMember()> Public Property PregEffectiveDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property PregnancyWeightGain As Nullable(Of Decimal)
    <DataMember()> Public Property PrepregnancyWtLB As Nullable(Of Decimal)
    ''' <summary>
    ''' Byte limits Priority to 0 through 255, and Nothing means that no value was sent.
    ''' </summary>
    <DataMember()> Public Property Priority As Nullable(Of Byte)
    <DataMember()> Public Property ProofOfAddressCd As String
    <DataMember()> Public Property ProofOfAdjunctEligCd As String
    <DataMember()> Public Property ProofOfIdentityCd As String
    <DataMember()> Public Property ProofOfIncCd As String
    ''' <summary>
    ''' Races and Risks are single strings rather than arrays, and the code here does not define how
    ''' several values are packed into them.
    ''' </summary>
    <DataMember()> Public Property Races As String
    <DataMember()> Public Property RegisterIn As Boolean
    <DataMember()> Public Property ResidencyRecordedDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property RiskRecordedDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property Risks As String
    <DataMember()> Public Property SexCd As String
    <DataMember()> Public Property State As String
    <DataMember()> Public Property StreetAddrLine1 As String
    <DataMember()> Public Property TANFIn As Boolean
    <DataMember()> Public Property TotalYearlyIncomeAmt As Nullable(Of Decimal)
    <DataMember()> Public Property VOCLastCertBegDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property VOCLastCertEndDt As Nullable(Of DateTimeOffset)
    <DataMember()> Public Property WeightLBS As Nullable(Of Decimal)
    <DataMember()> Public Property ZipCode As String

#End Region

End Class
