' Carries one record as a data contract holding Guid keys, code strings, nullable DateTimeOffset
' timestamps and two arrays of ParticipantEBTIssueFood items. Serialization follows the contract
' name and namespace and each property name, so these must stay matched to the peer contract.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="ParticipantEBTIssuance", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantEBTIssuance
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject


    <DataMember()> _
    Public Property Cln_ID() As System.Guid
    <DataMember()> _
    Public Property CreateDt() As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property EBTIssueTypeCd() As String
    <DataMember()> _
    Public Property FirstUseDt() As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property ID() As System.Guid
    <DataMember()> _
    Public Property InsertDt() As System.DateTime
    <DataMember()> _
    Public Property InsertStfpID() As System.Guid
    <DataMember()> _
    Public Property LastUseDt() As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property PRx_ID() As System.Guid
    ''' <summary>
    ''' Part_ID is nullable here, unlike Cln_ID, PRx_ID and SFI_ID, which fall back to Guid.Empty
    ''' when not set.
    ''' </summary>
    <DataMember()> _
    Public Property Part_ID() As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' These two arrays are separate members of the same element type; either may be Nothing, which
    ''' serializes as a nil element rather than as an empty array.
    ''' </summary>
    <DataMember()> _
    Public Property ParticipantEBTIssueFoodDeletedList As ParticipantEBTIssueFood()
    <DataMember()> _
    Public Property ParticipantEBTIssueFoodList As ParticipantEBTIssueFood()
    <DataMember()> _
    Public Property ProrationCd() As String
    <DataMember()> _
    Public Property SFI_ID() As System.Guid

End Class
