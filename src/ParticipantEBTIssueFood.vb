' Serializes one food line as a data contract with a Decimal Quantity, a Boolean flag, Guid keys
' and nullable use dates, each mapped by property name into the namespace set on the class.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="ParticipantEBTIssueFood", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantEBTIssueFood
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject


    <DataMember()> _
    Public Property DirectShipIn() As Boolean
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
    ''' <summary>
    ''' PCon_ID is the only nullable Guid here; ID and PEBTI_ID default to Guid.Empty, Quantity to 0
    ''' and DirectShipIn to False when left unset.
    ''' </summary>
    <DataMember()> _
    Public Property PCon_ID() As System.Nullable(Of System.Guid)
    <DataMember()> _
    Public Property PEBTI_ID() As System.Guid
    <DataMember()> _
    Public Property Quantity() As Decimal


End Class
