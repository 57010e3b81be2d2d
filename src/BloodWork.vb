Option Explicit On
Option Strict On
Imports System
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' The contract Name and Namespace must match the service. No DataMember gives a Name, so
''' renaming a property renames its XML element. The Boolean indicators are not nullable, so an
''' absent element reads as False. The Decimal results are nullable and stay Nothing when not
''' sent.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="BloodWork", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class BloodWork
	Inherits WICBusinessObject


#Region " Properties "

	''' <summary>
	''' AltitudeCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property AltitudeCd() As String

	''' <summary>
	''' BloodWorkTakenIn (Boolean)
	''' </summary>
	<DataMember()> _
	Public Property BloodWorkTakenIn() As Boolean

	''' <summary>
	''' CollectionDt (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property CollectionDt() As System.Nullable(Of DateTimeOffset)

	''' <summary>
	''' CollectionDtAsSaved (Nullable(Of DateTimeOffset))
	''' </summary>
	<DataMember()> _
	Public Property CollectionDtAsSaved() As System.Nullable(Of DateTimeOffset)

	''' <summary>
	''' CollectionDtDate (Nullable(Of DateTime))
	''' </summary>
	<DataMember()> _
	Public Property CollectionDtDate() As System.Nullable(Of DateTime)

	''' <summary>
	''' DeferredResultsIn (Boolean)
	''' </summary>
	<DataMember()> _
	Public Property DeferredResultsIn() As Boolean

	''' <summary>
	''' Hematocrit (Decimal)
	''' </summary>
	<DataMember()> _
	Public Property Hematocrit() As System.Nullable(Of Decimal)

	''' <summary>
	''' Hemoglobin (Decimal)
	''' </summary>
	<DataMember()> _
	Public Property Hemoglobin() As System.Nullable(Of Decimal)

	''' <summary>
	''' ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property ID() As Guid

	''' <summary>
	''' This is a plain DateTime audit date with no offset, unlike the DateTimeOffset collection
	''' and recorded dates. It is DateTime.MinValue when absent.
	''' </summary>
	<DataMember()> _
	Public Property InsertDt() As DateTime

	''' <summary>
	''' This is Guid.Empty when absent.
	''' </summary>
	<DataMember()> _
	Public Property InsertStfpID() As Guid

	''' <summary>
	''' LeadLevel (Decimal)
	''' </summary>
	<DataMember()> _
	Public Property LeadLevel() As System.Nullable(Of Decimal)

	''' <summary>
	''' LeadLevelHighCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property LeadLevelHighCd() As String

	''' <summary>
	''' LeadTestinLastYearCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property LeadTestinLastYearCd() As String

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
	''' NoTestPerformedCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property NoTestPerformedCd() As String

	''' <summary>
	''' Notes (Char)
	''' </summary>
	<DataMember()> _
	Public Property Notes() As String

	''' <summary>
	''' PacksPerDayCd (Char)
	''' </summary>
	<DataMember()> _
	Public Property PacksPerDayCd() As String

	''' <summary>
	''' Part_ID (Guid)
	''' </summary>
	<DataMember()> _
	Public Property Part_ID() As Guid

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

#End Region

End Class
