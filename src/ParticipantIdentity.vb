' Serializes a data contract record holding reason and proof codes, audit fields and two arrays of
' ParticipantProgram. One message can therefore carry this record together with its
' ParticipantProgram items, all named by property within the contract namespace.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="ParticipantIdentity", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantIdentity
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject


    <DataMember()> _
    Public Property AffiidavitReasonCd() As String
    <DataMember()> _
    Public Property ConfirmationDt() As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property ID() As System.Guid
    <DataMember()> _
    Public Property InsertDt() As System.DateTime
    <DataMember()> _
    Public Property InsertStfpID() As System.Guid
    <DataMember()> _
    Public Property MedicalReasonCd() As String
    <DataMember()> _
    Public Property ModifyDt() As System.DateTime
    <DataMember()> _
    Public Property ModifyStfpID() As System.Guid
    <DataMember()> _
    Public Property Part_ID() As System.Guid
    ''' <summary>
    ''' ParticipantProgramDeletedList and ParticipantProgramList are distinct members of one element
    ''' type; either can be Nothing, which serializes as a nil element rather than an empty array.
    ''' </summary>
    <DataMember()> _
    Public Property ParticipantProgramDeletedList As ParticipantProgram()
    <DataMember()> _
    Public Property ParticipantProgramList As ParticipantProgram()
    <DataMember()> _
    Public Property PhysicallySeenCd() As String
    <DataMember()> _
    Public Property ProofOfIdentityCd() As String
    <DataMember()> _
    Public Property RecordedDt() As System.DateTimeOffset
    ''' <summary>
    ''' SI_ID is nullable, while ID and Part_ID default to Guid.Empty when unset.
    ''' </summary>
    <DataMember()> _
    Public Property SI_ID() As System.Nullable(Of System.Guid)
    <DataMember()> _
    Public Property UseHIECd() As String


End Class
