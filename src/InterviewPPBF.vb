' Carries one interview record across a service boundary as a data contract: every answer is a
' plain auto-property that DataContractSerializer reads and writes, and the class adds no logic
' beyond what WICBusinessObject supplies. Risk entries travel with the record as arrays of
' PPBFInterviewRisk. Audit members hold who inserted and modified the record and when.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' DebuggerStepThrough makes the debugger step over these accessors. The contract name and
''' namespace form the wire identity, so changing either stops messages from matching the other
''' side.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="InterviewPPBF", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
    Public Class InterviewPPBF
        Inherits WICBusinessObject

#Region "Data Contract Properties"

        ''' <summary>
        ''' With no Name given, each DataMember uses its property name as the element name, and with
        ''' no Order set, members are written in ordinal alphabetical order, so renaming a property
        ''' changes the wire format. Nullable(Of Boolean) lets an answer be absent instead of being
        ''' forced to False.
        ''' </summary>
        <DataMember()> _
        Public Property BFPCInterestIn As System.Nullable(Of Boolean)

        <DataMember()> _
        Public Property BFSupportTextbox1 As String

        <DataMember()> _
        Public Property BFSupportTextbox2 As String

        <DataMember()> _
        Public Property BFSupportTextbox3 As String

        <DataMember()> _
        Public Property BFSupportTextbox4 As String

        <DataMember()> _
        Public Property BingeDrinkingIn As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Byte counts hold only 0 to 255. For example, assigning 300 fails with an
        ''' OverflowException, and no negative value can be stored.
        ''' </summary>
        <DataMember()> _
        Public Property CigarettesPerDayBeforeNr As System.Nullable(Of Byte)

        <DataMember()> _
        Public Property CigarettesPerDayDuringNr As System.Nullable(Of Byte)

        <DataMember()> _
        Public Property CigarettesPerDayNowNr As System.Nullable(Of Byte)

        <DataMember()> _
        Public Property ComplicationsIn As System.Nullable(Of Boolean)

        <DataMember()> _
        Public Property DrinkingNowIn As System.Nullable(Of Boolean)

        <DataMember()> _
        Public Property DrinksPerDayNowNr As System.Nullable(Of Byte)

        <DataMember()> _
        Public Property DrinksPerWeekBeforeNr As System.Nullable(Of Byte)

        <DataMember()> _
        Public Property DrinksPerWeekDuringNr As System.Nullable(Of Byte)

        <DataMember()> _
        Public Property DrinksPerWeekNowNr As System.Nullable(Of Byte)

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
        Public Property HealthMedicalTextbox3 As String

        <DataMember()> _
        Public Property HouseholdSmokeIn As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Guid and Date members are not nullable, so an unset ID reads as Guid.Empty and an unset
        ''' date reads as Date.MinValue rather than Nothing.
        ''' </summary>
        <DataMember()> _
        Public Property ID As System.Guid

        <DataMember()> _
        Public Property InsertDt As Date

        <DataMember()> _
        Public Property InsertStfpID As System.Guid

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
        Public Property NutritionPracticesTextbox3 As String

        <DataMember()> _
        Public Property NutritionPracticesTextbox4 As String

        ''' <summary>
        ''' Both risk arrays share one element type. The class neither relates them nor checks for
        ''' entries that appear in both, and either array may be Nothing.
        ''' </summary>
        <DataMember()> _
        Public Property PPBFInterviewRiskDeletedList As PPBFInterviewRisk()

        <DataMember()> _
        Public Property PPBFInterviewRiskList As PPBFInterviewRisk()

        <DataMember()> _
        Public Property Part_ID As System.Guid

        <DataMember()> _
        Public Property ParticipantTypeCd As String

        <DataMember()> _
        Public Property Pregnancy20WeekNr As System.Nullable(Of Byte)

        <DataMember()> _
        Public Property PreviousLiveBirthNr As System.Nullable(Of Byte)

        <DataMember()> _
        Public Property PreviousPregnancyNr As System.Nullable(Of Byte)

        ''' <summary>
        ''' RecordedDt is a DateTimeOffset and keeps its offset from UTC, unlike InsertDt and
        ''' ModifyDt, which are plain Date values.
        ''' </summary>
        <DataMember()> _
        Public Property RecordedDt As System.DateTimeOffset

        <DataMember()> _
        Public Property SocialEnvironmentTextbox1 As String

        <DataMember()> _
        Public Property TobaccoUseIn As System.Nullable(Of Boolean)

        <DataMember()> _
        Public Property WorkIn As System.Nullable(Of Boolean)

#End Region

    End Class
