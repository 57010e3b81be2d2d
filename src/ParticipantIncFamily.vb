' Defines a small data contract of Guid keys plus insert and modify audit fields, each
' auto-implemented property serialized under its own name in the contract namespace.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="ParticipantIncFamily", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantIncFamily
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject


    ''' <summary>
    ''' Every Guid member here is non-nullable, so one left unset is sent as Guid.Empty instead of
    ''' being omitted.
    ''' </summary>
    <DataMember()> _
    Public Property ID() As System.Guid
    <DataMember()> _
    Public Property IncF_ID() As System.Guid
    <DataMember()> _
    Public Property InsertDt() As System.DateTime
    <DataMember()> _
    Public Property InsertStfpID() As System.Guid
    <DataMember()> _
    Public Property ModifyDt() As System.DateTime
    <DataMember()> _
    Public Property ModifyStfpID() As System.Guid
    <DataMember()> _
    Public Property Part_ID() As System.Guid


End Class
