' Defines a data contract for one history entry: a transaction type code, a comment, optional due
' dates, recorded dates and insert and modify stamps. The serializer sends it member by member
' under the contract name and namespace below.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="SerializedInventoryItemHistory", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class SerializedInventoryItemHistory
    Inherits WICBusinessObject

    ''' <summary>
    ''' The DataContractSerializer does not run constructors, so code here runs only for objects
    ''' created with New.
    ''' </summary>
    Sub New()

    End Sub

#Region "Properties"

    <DataMember()> _
    Public Property Comment As String
    ''' <summary>
    ''' DueDt, DueDtAsSaved and DueDtDate are all nullable and independent of each other, so one can
    ''' be nil while another holds a value.
    ''' </summary>
    <DataMember()> _
    Public Property DueDt As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property DueDtAsSaved As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property DueDtDate As System.Nullable(Of Date)
    <DataMember()> _
    Public Property ID As Guid
    <DataMember()> _
    Public Property InsertDt As Date
    <DataMember()> _
    Public Property InsertStfpID As Guid
    <DataMember()> _
    Public Property ModifyDt As Date
    <DataMember()> _
    Public Property ModifyStfpID As Guid
    <DataMember()> _
    Public Property Part_ID As System.Nullable(Of Guid)
    ''' <summary>
    ''' Unlike the due dates, the three recorded members are not nullable, so each is always
    ''' serialized and holds MinValue if it was never set.
    ''' </summary>
    <DataMember()> _
    Public Property RecordedDt As DateTimeOffset
    <DataMember()> _
    Public Property RecordedDtAsSaved As DateTimeOffset
    <DataMember()> _
    Public Property RecordedDtDate As Date
    <DataMember()> _
    Public Property SII_ID As Guid
    <DataMember()> _
    Public Property TransactionTypeCd As String

#End Region

End Class
