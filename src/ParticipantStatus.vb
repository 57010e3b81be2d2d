' Holds one participant status entry as a DataContract. Application carries these entries inside
' its ParticipantStatus arrays, and the serializer handles them member by member under the shared
' namespace.
Option Explicit On
Option Strict On
Imports System
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="ParticipantStatus", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantStatus
	Inherits WICBusinessObject


#Region " Properties "

	''' <summary>
	''' App_ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property App_ID() As Guid

	''' <summary>
	''' ChangeReasonCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property ChangeReasonCd() As String

	''' <summary>
	''' ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property ID() As Guid

	''' <summary>
	''' Only insert stamps are declared here; unlike Application and Certification, there is no
	''' ModifyDt or ModifyStfpID pair.
	''' </summary>
	<DataMember()> _
	Public Property InsertDt() As DateTime

	<DataMember()> _
	Public Property InsertStfpID() As Guid

	''' <summary>
	''' RecordedDt (DateTimeOffset)
	''' </summary>
	<DataMember()> _
	Public Property RecordedDt() As DateTimeOffset

	''' <summary>
	''' WICStatusCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property WICStatusCd() As String

#End Region

End Class
