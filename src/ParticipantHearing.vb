' Carries a data contract record of descriptions, code strings, audit Guids and dates. Each public
' auto-implemented property is serialized under its own name within the contract namespace, so
' renaming one breaks the other side.
Imports System.ComponentModel
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="ParticipantHearing", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantHearing
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject


    ''' <summary>
    ''' AppealDt is a non-nullable DateTimeOffset and always has a value, DateTimeOffset.MinValue if
    ''' unset. ClosedDt, HearingDt and OutcomeDt are nullable and can be sent as nil.
    ''' </summary>
    <DataMember()> _
    Public Property AppealDt() As System.DateTimeOffset
    <DataMember()> _
    Public Property ClosedDt() As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property Description() As String
    <DataMember()> _
    Public Property HearingDt() As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property HearingTypeCd() As String
    <DataMember()> _
    Public Property ID() As System.Guid
    <DataMember()> _
    Public Property InsertDt() As System.DateTime
    <DataMember()> _
    Public Property InsertStfpID() As System.Guid
    <DataMember()> _
    Public Property ModifyDt() As System.DateTime
    <DataMember()> _
    Public Property ModifyStfpID() As System.Guid
    <DataMember()> _
    Public Property OutcomeDescription() As String
    <DataMember()> _
    Public Property OutcomeDt() As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property OutcomeTypeCd() As String
    <DataMember()> _
    Public Property Part_ID() As System.Guid


End Class
