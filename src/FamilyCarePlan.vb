' Holds one care plan note as a data contract, made up of free-text sections, three fixed goal
' slots and audit stamps. The class has no logic of its own.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="FamilyCarePlan", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FamilyCarePlan
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property Assessment() As String

    <DataMember()> _
    Public Property BFam_ID() As Global.System.Guid

    <DataMember()> _
    Public Property CEUserSupplied() As String

    ''' <summary>
    ''' The goals are three separate string members rather than an array. Adding a fourth goal needs
    ''' a new member and a contract change on both sides.
    ''' </summary>
    <DataMember()> _
    Public Property Goal1() As String

    <DataMember()> _
    Public Property Goal2() As String

    <DataMember()> _
    Public Property Goal3() As String

    <DataMember()> _
    Public Property ID() As Global.System.Guid

    <DataMember()> _
    Public Property InsertDt() As Global.System.DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Global.System.Guid

    <DataMember()> _
    Public Property ModifyDt() As Global.System.DateTime

    <DataMember()> _
    Public Property ModifyStfpID() As Global.System.Guid

    <DataMember()> _
    Public Property Objective() As String

    <DataMember()> _
    Public Property Pamphlets() As String

    <DataMember()> _
    Public Property PlanTx() As String

    ''' <summary>
    ''' RecordedDt here is a non-nullable DateTimeOffset, unlike the nullable one on FMAlias. It
    ''' therefore always serializes a value, which is DateTimeOffset's default if it was never set.
    ''' </summary>
    <DataMember()> _
    Public Property RecordedDt() As Global.System.DateTimeOffset

    <DataMember()> _
    Public Property Referrals() As String

    <DataMember()> _
    Public Property Subjective() As String

    <DataMember()> _
    Public Property Topics() As String

End Class
