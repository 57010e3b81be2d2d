' Holds one member record as a data contract: its name parts, flags and audit stamps, plus nested
' arrays of FMAlias, Participant and ProxyEndorserApproval records. Each nested type appears in a
' pair of arrays, a List and a DeletedList, so one payload can carry both sets. The class itself
' enforces no rule about how the two arrays in a pair relate.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="FamilyMember", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FamilyMember
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property BFam_ID() As Global.System.Guid

    <DataMember()> _
    Public Property BirthDt() As Global.System.Nullable(Of Global.System.DateTimeOffset)

    <DataMember()> _
    Public Property FFMemberID() As Integer

    ''' <summary>
    ''' Array members are Nothing until assigned, so readers must check before iterating. These
    ''' nested types are serialized inline, so changing any of their contracts also changes this
    ''' one.
    ''' </summary>
    <DataMember()> _
    Public Property FMAliasDeletedList() As FMAlias()

    <DataMember()> _
    Public Property FMAliasList() As FMAlias()

    <DataMember()> _
    Public Property FirstName() As String

    <DataMember()> _
    Public Property HIEID() As String

    <DataMember()> _
    Public Property HideReasonCd() As String

    <DataMember()> _
    Public Property ID() As Global.System.Guid

    <DataMember()> _
    Public Property InsertDt() As Global.System.DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Global.System.Guid

    <DataMember()> _
    Public Property LastName() As String

    <DataMember()> _
    Public Property LastNameSuffix() As String

    <DataMember()> _
    Public Property MiddleName() As String

    <DataMember()> _
    Public Property ModifyDt() As Global.System.DateTime

    <DataMember()> _
    Public Property ModifyStfpID() As Global.System.Guid

    <DataMember()> _
    Public Property OldMemberID() As String

    ''' <summary>
    ''' ParentGuardianIn and ParentGuardian2In are independent Booleans, and the class does not stop
    ''' both from being True.
    ''' </summary>
    <DataMember()> _
    Public Property ParentGuardian2In() As Boolean

    <DataMember()> _
    Public Property ParentGuardianIn() As Boolean

    <DataMember()> _
    Public Property ParticipantDeletedList() As Participant()

    <DataMember()> _
    Public Property ParticipantList() As Participant()

    <DataMember()> _
    Public Property ProxyEndorserApprovalDeletedList() As ProxyEndorserApproval()

    <DataMember()> _
    Public Property ProxyEndorserApprovalList() As ProxyEndorserApproval()

    <DataMember()> _
    Public Property ProxyIn() As Boolean

    <DataMember()> _
    Public Property SpecialNeeds() As String

End Class
