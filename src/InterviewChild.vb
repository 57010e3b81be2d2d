' Carries one child interview as a flat data contract: answers, the parents' and mother's
' measures, free-text notes, audit stamps, and two arrays of ChildInterviewRisk entries. Each
' DataMember's contract name is its property name, so renaming a property changes what a
' serialized client sees unless a Name is given in the attribute. No member holds logic; any rules
' between answers must live in the code that fills or reads the object.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()> _
Public Class InterviewChild
    Inherits WICBusinessObject

#Region "accessors"

    <DataMember()> _
    Public Property BFActionCd As String

    ''' <summary>
    ''' Nullable flags hold three states, so a missing value serializes as nil instead of collapsing
    ''' to False; the same applies to every Nullable member below.
    ''' </summary>
    <DataMember()> _
    Public Property BFEverIn As Nullable(Of Boolean)

    <DataMember()> _
    Public Property BFTermRsnCd As String

    <DataMember()> _
    Public Property BFTermWeekNr As Nullable(Of Short)

    <DataMember()> _
    Public Property BreastMilkOtherCd As String

    <DataMember()> _
    Public Property BreastMilkOtherIn As Nullable(Of Boolean)

    ''' <summary>
    ''' This array and ChildInterviewRiskList are separate arrays of the same type. Both are Nothing
    ''' until assigned, so callers must check for Nothing before looping over either one.
    ''' </summary>
    <DataMember()> _
    Public Property ChildInterviewRiskDeletedList() As ChildInterviewRisk()

    <DataMember()> _
    Public Property ChildInterviewRiskList() As ChildInterviewRisk()

    ''' <summary>
    ''' The inch values fit Byte, which allows 0 to 255. The pound values use Short, so a value such
    ''' as 300 fits where Byte would overflow.
    ''' </summary>
    <DataMember()> _
    Public Property DadHeightInches As Nullable(Of Byte)

    <DataMember()> _
    Public Property DadWeightLBS As Nullable(Of Short)

    <DataMember()> _
    Public Property DentistIn As Nullable(Of Boolean)

    <DataMember()> _
    Public Property DtaPNr As Nullable(Of Byte)

    <DataMember()> _
    Public Property FormulaAmountCd As String

    <DataMember()> _
    Public Property FormulaIntroducedRegWeekNr As Nullable(Of Short)

    <DataMember()> _
    Public Property FormulaIntroducedWeekNr As Nullable(Of Short)

    <DataMember()> _
    Public Property FromBF As Nullable(Of Boolean)

    <DataMember()> _
    Public Property HealthCareProvider As String

    <DataMember()> _
    Public Property HealthCareProviderIn As Nullable(Of Boolean)

    <DataMember()> _
    Public Property HealthMedicalTextbox1 As String

    <DataMember()> _
    Public Property HouseholdSmokeIn As Nullable(Of Boolean)

    <DataMember()> _
    Public Property ID As Guid

    ''' <summary>
    ''' InsertDt and ModifyDt are plain DateTime, so an unset value serializes as DateTime.MinValue
    ''' and carries no offset.
    ''' </summary>
    <DataMember()> _
    Public Property InsertDt As DateTime

    <DataMember()> _
    Public Property InsertStfpID As Guid

    <DataMember()> _
    Public Property LifeStyleTextbox1 As String

    <DataMember()> _
    Public Property MedicalConditionIn As Nullable(Of Boolean)

    <DataMember()> _
    Public Property ModifyDt As DateTime

    <DataMember()> _
    Public Property ModifyStfpID As Guid

    <DataMember()> _
    Public Property MomCurrentWeightLBS As Nullable(Of Short)

    <DataMember()> _
    Public Property MomHeightInches As Nullable(Of Byte)

    <DataMember()> _
    Public Property NoHCPIn As Nullable(Of Boolean)

    <DataMember()> _
    Public Property NutritionPracticesTextbox1 As String

    <DataMember()> _
    Public Property NutritionPracticesTextbox2 As String

    <DataMember()> _
    Public Property OralHealthTextbox1 As String

    <DataMember()> _
    Public Property OtherFoodIntroducedWeekNr As Nullable(Of Short)

    <DataMember()> _
    Public Property OtherIntroducedRegWeekNr As Nullable(Of Short)

    <DataMember()> _
    Public Property OtherIntroducedWeekNr As Nullable(Of Short)

    <DataMember()> _
    Public Property Part_ID As Guid

    ''' <summary>
    ''' Unlike the audit dates, RecordedDt is a DateTimeOffset, so the serialized value keeps the
    ''' offset it was recorded with.
    ''' </summary>
    <DataMember()> _
    Public Property RecordedDt As DateTimeOffset

    <DataMember()> _
    Public Property ShotRecordDiscussIn As Nullable(Of Boolean)

    <DataMember()> _
    Public Property ShotRecordViewIn As Nullable(Of Boolean)

    <DataMember()> _
    Public Property SocialEnvironmentTextbox1 As String

    ''' <summary>
    ''' As a Byte, TVHourNr holds only whole values from 0 to 255; assigning anything larger throws
    ''' an overflow error.
    ''' </summary>
    <DataMember()> _
    Public Property TVHourNr As Nullable(Of Byte)

    <DataMember()> _
    Public Property VitaminsIn As Nullable(Of Boolean)

#End Region

End Class
