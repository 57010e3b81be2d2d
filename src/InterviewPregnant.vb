' Holds one interview record as a serializable data contract whose answers are plain
' auto-properties with no logic of their own, inheriting whatever WICBusinessObject provides.
' DataContractSerializer writes each DataMember under its property name, in ordinal alphabetical
' order. Risk entries ride along as arrays of PregnantInterviewRisk.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' The contract name and namespace must match what the other side expects, or deserialization will
''' not recognise the type. DebuggerStepThrough keeps the debugger from stopping inside the
''' accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="InterviewPregnant", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
  Public Class InterviewPregnant
    Inherits WICBusinessObject

#Region "Data Contract Properties"

    <DataMember()> _
    Public Property BFInterestIn As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Counts such as BFMonthNr are Bytes, so only 0 to 255 fit. For example, a value of 256
    ''' overflows on conversion instead of being stored.
    ''' </summary>
    <DataMember()> _
    Public Property BFMonthNr As System.Nullable(Of Byte)

    <DataMember()> _
    Public Property BFPCInterestIn As System.Nullable(Of Boolean)

    <DataMember()> _
    Public Property BFPreparationTextbox1 As String

    <DataMember()> _
    Public Property BFPreparationTextbox2 As String

    <DataMember()> _
    Public Property BFPreparationTextbox3 As String

    <DataMember()> _
    Public Property BFPreviousIn As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Members ending in Cd are plain strings. Nothing here restricts them to a fixed set of codes,
    ''' so any text, empty or Nothing, is accepted.
    ''' </summary>
    <DataMember()> _
    Public Property BFTermReasonCd As String

    <DataMember()> _
    Public Property CareAfter13WeekIn As System.Nullable(Of Boolean)

    <DataMember()> _
    Public Property CigarettesPerDayBeforeNr As System.Nullable(Of Byte)

    <DataMember()> _
    Public Property CigarettesPerDayNowNr As System.Nullable(Of Byte)

    <DataMember()> _
    Public Property DrinkingNowIn As System.Nullable(Of Boolean)

    <DataMember()> _
    Public Property DrinksPerWeekBeforeNr As System.Nullable(Of Byte)

    <DataMember()> _
    Public Property DrinksPerWeekNowNr As System.Nullable(Of Byte)

    <DataMember()> _
    Public Property ExclusiveBFIn As System.Nullable(Of Boolean)

    <DataMember()> _
    Public Property FeelingNoAnswerCd As String

    <DataMember()> _
    Public Property FirstPregnancyIn As System.Nullable(Of Boolean)

    <DataMember()> _
    Public Property HealthCareProvider As String

    <DataMember()> _
    Public Property HealthCareProviderIn As System.Nullable(Of Boolean)

    <DataMember()> _
    Public Property HealthMedicalTextbox1 As String

    <DataMember()> _
    Public Property HealthMedicalTextbox2 As String

    <DataMember()> _
    Public Property HerbNowCd As String

    <DataMember()> _
    Public Property HouseholdSmokeIn As System.Nullable(Of Boolean)

    ''' <summary>
    ''' ID, Part_ID and the staff Guids default to Guid.Empty when unset, and InsertDt and ModifyDt
    ''' default to Date.MinValue, because none of them is nullable.
    ''' </summary>
    <DataMember()> _
    Public Property ID As System.Guid

    <DataMember()> _
    Public Property InsertDt As Date

    <DataMember()> _
    Public Property InsertStfpID As System.Guid

    ''' <summary>
    ''' Unlike RecordedDt, LastPregnancyEndDt is nullable, so it can be Nothing when there is no
    ''' date to record. It also keeps its UTC offset.
    ''' </summary>
    <DataMember()> _
    Public Property LastPregnancyEndDt As System.Nullable(Of System.DateTimeOffset)

    <DataMember()> _
    Public Property LifeStyleTextbox1 As String

    <DataMember()> _
    Public Property MedicalConditionIn As System.Nullable(Of Boolean)

    <DataMember()> _
    Public Property ModifyDt As Date

    <DataMember()> _
    Public Property ModifyStfpID As System.Guid

    <DataMember()> _
    Public Property NoHCPIn As System.Nullable(Of Boolean)

    <DataMember()> _
    Public Property NutritionPracticesTextbox1 As String

    <DataMember()> _
    Public Property NutritionPracticesTextbox2 As String

    <DataMember()> _
    Public Property Part_ID As System.Guid

    <DataMember()> _
    Public Property Pregnancy20WeekNr As System.Nullable(Of Byte)

    <DataMember()> _
    Public Property PregnancyFeelingCd As String

    ''' <summary>
    ''' The two risk arrays are separate members of the same type. This class does not keep them
    ''' consistent, and either may arrive as Nothing.
    ''' </summary>
    <DataMember()> _
    Public Property PregnantInterviewRiskDeletedList As PregnantInterviewRisk()

    <DataMember()> _
    Public Property PregnantInterviewRiskList As PregnantInterviewRisk()

    <DataMember()> _
    Public Property PrenatalCareBeganIn As System.Nullable(Of Boolean)

    <DataMember()> _
    Public Property PreviousLiveBirthNr As System.Nullable(Of Byte)

    <DataMember()> _
    Public Property PreviousPregnancyNr As System.Nullable(Of Byte)

    <DataMember()> _
    Public Property RecordedDt As System.DateTimeOffset

    <DataMember()> _
    Public Property SocialEnvironmentTextbox1 As String

    <DataMember()> _
    Public Property TobaccoUseIn As System.Nullable(Of Boolean)

    <DataMember()> _
    Public Property VitaminBeforeCd As String

    <DataMember()> _
    Public Property VitaminNowCd As String

#End Region

  End Class
