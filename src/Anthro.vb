Option Explicit On
Option Strict On
Imports System
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' The DataContract Name and Namespace must match the service's contract, or messages will not
''' bind to this class. No member sets Order, so the serializer writes the inherited
''' WICBusinessObject members first and then these in alphabetical order. No member is required,
''' so a missing element leaves its property at the type default. DebuggerStepThrough makes the
''' debugger step over these accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="Anthro", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class Anthro
	Inherits WICBusinessObject


#Region " Properties "

	''' <summary>
	''' BirthMeasureIn (Boolean)
	''' </summary>
	<DataMember()> _
	Public Property BirthMeasureIn() As Boolean

	''' <summary>
	''' BirthMeasureUnknIn (Boolean)
	''' </summary>
	<DataMember()> _
	Public Property BirthMeasureUnknIn() As Boolean

	''' <summary>
	''' CircumferenceInches (Decimal)
	''' </summary>
	<DataMember()> _
	Public Property CircumferenceInches() As System.Nullable(Of Decimal)

	''' <summary>
	''' CollectedDt (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property CollectedDt() As System.Nullable(Of DateTimeOffset)

	''' <summary>
	''' CollectedDtAsSaved (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property CollectedDtAsSaved() As System.Nullable(Of DateTimeOffset)

	''' <summary>
	''' CollectedDtDate (Nullable(Of DateTime))
	''' </summary>
	<DataMember()> _
	Public Property CollectedDtDate() As System.Nullable(Of DateTime)

	''' <summary>
	''' DiagnosedWeeksGestationNr (Decimal)
	''' </summary>
	<DataMember()> _
	Public Property DiagnosedWeeksGestationNr() As System.Nullable(Of Decimal)

	''' <summary>
	''' ExcessiveWeightGainIn (Nullable(Of Boolean))
	''' </summary>
	<DataMember()> _
	Public Property ExcessiveWeightGainIn() As Nullable(Of Boolean)

	''' <summary>
	''' HeightInches (Decimal)
	''' </summary>
	<DataMember()> _
	Public Property HeightInches() As System.Nullable(Of Decimal)

	''' <summary>
	''' ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property ID() As Guid

	''' <summary>
	''' InaccurateHeightRsnCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property InaccurateHeightRsnCd() As String

	''' <summary>
	''' InaccurateWeightRsnCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property InaccurateWeightRsnCd() As String

	''' <summary>
	''' InadequateWeightGainIn (Nullable(Of Boolean))
	''' </summary>
	<DataMember()> _
	Public Property InadequateWeightGainIn() As Nullable(Of Boolean)

	''' <summary>
	''' This is DateTime, not DateTimeOffset, so no offset travels with it. The serializer
	''' writes it according to its Kind, and an absent element leaves DateTime.MinValue.
	''' </summary>
	<DataMember()> _
	Public Property InsertDt() As DateTime

	''' <summary>
	''' This is not nullable, so a missing staff identifier arrives as Guid.Empty rather than
	''' Nothing.
	''' </summary>
	<DataMember()> _
	Public Property InsertStfpID() As Guid

	''' <summary>
	''' LGAIn (Nullable(Of Boolean))
	''' </summary>
	<DataMember()> _
	Public Property LGAIn() As Nullable(Of Boolean)

	''' <summary>
	''' This is handled like InsertDt: no offset, and DateTime.MinValue when absent.
	''' </summary>
	<DataMember()> _
	Public Property ModifyDt() As DateTime

	''' <summary>
	''' This is Guid.Empty when absent, as with InsertStfpID.
	''' </summary>
	<DataMember()> _
	Public Property ModifyStfpID() As Guid

	''' <summary>
	''' Part_ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property Part_ID() As Guid

	''' <summary>
	''' PrematureIn (Nullable(Of Boolean))
	''' </summary>
	<DataMember()> _
	Public Property PrematureIn() As Nullable(Of Boolean)

	''' <summary>
	''' RecordedDt (DateTimeOffset)
	''' </summary>
	<DataMember()> _
	Public Property RecordedDt() As DateTimeOffset

	''' <summary>
	''' RecordedDtAsSaved (DateTimeOffset)
	''' </summary>
	<DataMember()> _
	Public Property RecordedDtAsSaved() As DateTimeOffset

	''' <summary>
	''' RecordedDtDate (DateTime)
	''' </summary>
	<DataMember()> _
	Public Property RecordedDtDate() As DateTime

	''' <summary>
	''' WeeksGestationNr (Decimal)
	''' </summary>
	<DataMember()> _
	Public Property WeeksGestationNr() As System.Nullable(Of Decimal)

	''' <summary>
	''' WeightLBS (Decimal)
	''' </summary>
	<DataMember()> _
	Public Property WeightLBS() As System.Nullable(Of Decimal)

#End Region

End Class
