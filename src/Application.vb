' Carries one application record between service and client as a DataContract: the serializer
' writes and reads every DataMember property by name under the contract namespace. Child
' Certification and ParticipantStatus records travel nested in the same message as arrays. The
' class holds no logic, so any rule on these values sits in the code that fills or reads it.
Option Explicit On
Option Strict On
Imports System
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' The DataContract Name and Namespace, not the Visual Basic class name, fix how this type is
''' matched on the wire, so changing either breaks exchange with the other side.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="Application", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class [Application]
	Inherits WICBusinessObject


#Region " Properties "

	''' <summary>
	''' ApplicationDt (DateTimeOffset)
	''' </summary>
	<DataMember()> _
	Public Property ApplicationDt() As DateTimeOffset

	''' <summary>
	''' ApplicationEndDt (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property ApplicationEndDt() As System.Nullable(Of DateTimeOffset)

	''' <summary>
	''' ApplicationTypeCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property ApplicationTypeCd() As String

	''' <summary>
	''' A separate array from CertificationList below, and either one is Nothing when the message
	''' leaves it out.
	''' </summary>
	<DataMember()> _
	Public Property CertificationDeletedList() As Certification()

	<DataMember()> _
	Public Property CertificationList() As Certification()

	''' <summary>
	''' ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property ID() As Guid

	''' <summary>
	''' Audit stamps use plain DateTime, unlike the DateTimeOffset dates in this class, so no UTC
	''' offset travels with them.
	''' </summary>
	<DataMember()> _
	Public Property InsertDt() As DateTime

	<DataMember()> _
	Public Property InsertStfpID() As Guid

	<DataMember()> _
	Public Property ModifyDt() As DateTime

	<DataMember()> _
	Public Property ModifyStfpID() As Guid

	''' <summary>
	''' Part_ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property Part_ID() As Guid

	''' <summary>
	''' Paired with ParticipantStatusList the same way the Certification arrays are paired.
	''' </summary>
	<DataMember()> _
	Public Property ParticipantStatusDeletedList() As ParticipantStatus()

	<DataMember()> _
	Public Property ParticipantStatusList() As ParticipantStatus()

	''' <summary>
	''' VOCBenefitEndDt (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property VOCBenefitEndDt() As System.Nullable(Of DateTimeOffset)

	''' <summary>
	''' VOCBenefitStartDt (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property VOCBenefitStartDt() As System.Nullable(Of DateTimeOffset)

	''' <summary>
	''' VOCLastCertBegDt (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property VOCLastCertBegDt() As System.Nullable(Of DateTimeOffset)

	''' <summary>
	''' VOCLastCertEndDt (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property VOCLastCertEndDt() As System.Nullable(Of DateTimeOffset)

#End Region

End Class
