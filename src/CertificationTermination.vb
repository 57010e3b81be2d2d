Option Explicit On
Option Strict On
Imports System
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' The contract Name and Namespace must match the service. The reinstatement fields are
''' nullable, so a termination with no reinstatement sends Nothing for them. EffectiveDt and
''' RecordedDt are not nullable and are always written, as DateTimeOffset.MinValue if never set.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="CertificationTermination", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class CertificationTermination
	Inherits WICBusinessObject


#Region " Properties "

	''' <summary>
	''' CertTermReasonCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property CertTermReasonCd() As String

	''' <summary>
	''' Cert_ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property Cert_ID() As Guid

	''' <summary>
	''' EffectiveDt (DateTimeOffset)
	''' </summary>
	<DataMember()> _
	Public Property EffectiveDt() As DateTimeOffset

	''' <summary>
	''' EffectiveDtAsSaved (DateTimeOffset)
	''' </summary>
	<DataMember()> _
	Public Property EffectiveDtAsSaved() As DateTimeOffset

	''' <summary>
	''' EffectiveDtDate (DateTime)
	''' </summary>
	<DataMember()> _
	Public Property EffectiveDtDate() As DateTime

	''' <summary>
	''' ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property ID() As Guid

	''' <summary>
	''' The audit dates are DateTime with no offset and read as DateTime.MinValue when absent.
	''' </summary>
	<DataMember()> _
	Public Property InsertDt() As DateTime

	''' <summary>
	''' These staff identifiers are plain Guid, so they are Guid.Empty when absent. This differs
	''' from the nullable Stfp_ID and ReinstateStfpID, which can be Nothing.
	''' </summary>
	<DataMember()> _
	Public Property InsertStfpID() As Guid

	<DataMember()> _
	Public Property ModifyDt() As DateTime

	<DataMember()> _
	Public Property ModifyStfpID() As Guid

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
	''' ReinstateDt (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property ReinstateDt() As System.Nullable(Of DateTimeOffset)

	''' <summary>
	''' ReinstateDtAsSaved (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property ReinstateDtAsSaved() As System.Nullable(Of DateTimeOffset)

	''' <summary>
	''' ReinstateDtDate (Nullable(Of DateTime))
	''' </summary>
	<DataMember()> _
	Public Property ReinstateDtDate() As System.Nullable(Of DateTime)

	''' <summary>
	''' ReinstateReasonCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property ReinstateReasonCd() As String

	''' <summary>
	''' ReinstateStfpID (Nullable(Of Guid))
	''' </summary>
	<DataMember()> _
	Public Property ReinstateStfpID() As System.Nullable(Of Guid)

	''' <summary>
	''' Stfp_ID (Nullable(Of Guid))
	''' </summary>
	<DataMember()> _
	Public Property Stfp_ID() As System.Nullable(Of Guid)

#End Region

End Class
