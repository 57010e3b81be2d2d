' Carries one record as a DataContract that Pregnancy nests in BreastPumpList and
' BreastPumpDeletedList, and it holds its own BFSupply items in the same paired-array form. Each
' plain Guid member always serializes a value, even Guid.Empty, while the three Nullable(Of Guid)
' members can travel as null. That lets a receiver tell an absent value from Guid.Empty.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects
''' </summary>
<DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class BreastPump
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property BFSupplyDeletedList As BFSupply()

    <DataMember()> _
    Public Property BFSupplyList As BFSupply()

    ''' <summary>
    ''' Contact1 to Contact3 are free strings, and this class checks neither their length nor their
    ''' format.
    ''' </summary>
    <DataMember()> _
    Public Property Contact1 As String

    <DataMember()> _
    Public Property Contact2 As String

    <DataMember()> _
    Public Property Contact3 As String

    <DataMember()> _
    Public Property ID As Guid

    <DataMember()> _
    Public Property InsertDt As Date

    <DataMember()> _
    Public Property InsertStfpID As Guid

    <DataMember()> _
    Public Property IssueReasonCd As String

    <DataMember()> _
    Public Property ModifyDt As Date

    <DataMember()> _
    Public Property ModifyStfpID As Guid

    <DataMember()> _
    Public Property Preg_ID As Guid

    <DataMember()> _
    Public Property ProofofIdentityCd As String

    <DataMember()> _
    Public Property RecordedDt As DateTimeOffset

    <DataMember()> _
    Public Property RecordedDtAsSaved As DateTimeOffset

    <DataMember()> _
    Public Property RecordedDtDate As Date

    ''' <summary>
    ''' Nothing here checks these three nullable values against one another, so any mix of set
    ''' values and Nothing is accepted.
    ''' </summary>
    <DataMember()> _
    Public Property SIIHDisposition_ID As Nullable(Of Guid)

    <DataMember()> _
    Public Property SIIHIssued_ID As Nullable(Of Guid)

    <DataMember()> _
    Public Property SI_ID As Nullable(Of Guid)

End Class
