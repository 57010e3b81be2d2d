Imports System.Runtime.Serialization

''' <summary>
''' Name and Namespace fix the wire contract; changing either, or any property name, stops messages
''' matching the services.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="ParticipantBenefitRestriction", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantBenefitRestriction
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject


    ''' <summary>
    ''' The brackets only escape the identifier, so the wire name is Comment; with no Order set,
    ''' members serialize alphabetically after the base class's members.
    ''' </summary>
    <DataMember()> _
    Public Property [Comment]() As String
    ''' <summary>
    ''' No member is marked required, so an omitted Guid deserializes as Guid.Empty.
    ''' </summary>
    <DataMember()> _
    Public Property ID() As System.Guid
    ''' <summary>
    ''' An omitted date becomes DateTime.MinValue.
    ''' </summary>
    <DataMember()> _
    Public Property InsertDt() As System.DateTime
    <DataMember()> _
    Public Property InsertStfpID() As System.Guid
    <DataMember()> _
    Public Property ModifyDt() As System.DateTime
    <DataMember()> _
    Public Property ModifyStfpID() As System.Guid
    ''' <summary>
    ''' An omitted flag reads as False.
    ''' </summary>
    <DataMember()> _
    Public Property NoFoodIn() As Boolean
    ''' <summary>
    ''' The underscore is part of the wire name.
    ''' </summary>
    <DataMember()> _
    Public Property Part_ID() As System.Guid


End Class
