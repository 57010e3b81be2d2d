' Holds one certification record as a DataContract under the same namespace as Application, which
' nests these records in its Certification arrays. In the same way, CertificationTermination
' records ride inside this object as arrays, so a single message can carry the whole tree. Only
' data members are declared here.
Option Explicit On
Option Strict On
Imports System
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="Certification", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class Certification
	Inherits WICBusinessObject


#Region " Properties "

	''' <summary>
	''' App_ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property App_ID() As Guid

	''' <summary>
	''' ApplicationTypeCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property ApplicationTypeCd() As String

	''' <summary>
	''' CategoricalEligibilityEndDt (DateTimeOffset)
	''' </summary>
	<DataMember()> _
	Public Property CategoricalEligibilityEndDt() As DateTimeOffset

	''' <summary>
	''' CertificationEndDt (DateTimeOffset)
	''' </summary>
	<DataMember()> _
	Public Property CertificationEndDt() As DateTimeOffset

	''' <summary>
	''' Kept apart from CertificationTerminationList, and either array is Nothing when the message
	''' omits it.
	''' </summary>
	<DataMember()> _
	Public Property CertificationTerminationDeletedList() As CertificationTermination()

	<DataMember()> _
	Public Property CertificationTerminationList() As CertificationTermination()

	''' <summary>
	''' ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property ID() As Guid

	''' <summary>
	''' Audit stamps are plain DateTime, while the period dates in this class are DateTimeOffset and
	''' keep their offset.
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
	''' OriginalCEDt (DateTimeOffset)
	''' </summary>
	<DataMember()> _
	Public Property OriginalCEDt() As DateTimeOffset

	''' <summary>
	''' SI_ID (Nullable(Of Guid))
	''' </summary>
	<DataMember()> _
	Public Property SI_ID() As System.Nullable(Of Guid)

	''' <summary>
	''' StartDt (DateTimeOffset)
	''' </summary>
	<DataMember()> _
	Public Property StartDt() As DateTimeOffset

#End Region

End Class
