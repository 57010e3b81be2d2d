' Declares a serializable data contract whose public auto-implemented properties, each marked
' DataMember, carry text fields, Guid keys and audit timestamps across a service boundary.
' DataContractSerializer writes this class's members in alphabetical order because none sets
' Order. Each member uses the property name as its element name, and the contract uses the name
' and namespace in the attribute. Renaming a property or the contract therefore changes the wire
' format the other side expects.
Imports System.Runtime.Serialization

''' <summary>
''' DebuggerStepThrough makes the debugger step over these property accessors instead of stepping
''' into them.
''' </summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="ParticipantCarePlan", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantCarePlan
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject


    <DataMember()> _
    Public Property ASystemSupplied() As String
    <DataMember()> _
    Public Property AUserSupplied() As String
    <DataMember()> _
    Public Property CEUserSupplied() As String
    <DataMember()> _
    Public Property CounselingPoint() As String
    <DataMember()> _
    Public Property Goal1() As String
    <DataMember()> _
    Public Property Goal2() As String
    <DataMember()> _
    Public Property Goal3() As String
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
    Public Property OSystemSupplied() As String
    <DataMember()> _
    Public Property OUserSupplied() As String
    <DataMember()> _
    Public Property PUserSupplied() As String
    <DataMember()> _
    Public Property Pamphlet() As String
    <DataMember()> _
    Public Property Part_ID() As System.Guid
    ''' <summary>
    ''' RecordedDt is a DateTimeOffset, so its offset travels with it, while InsertDt and ModifyDt
    ''' are plain DateTime values that default to DateTime.MinValue when never set.
    ''' </summary>
    <DataMember()> _
    Public Property RecordedDt() As System.DateTimeOffset
    <DataMember()> _
    Public Property Referral() As String
    <DataMember()> _
    Public Property SSystemSupplied() As String
    <DataMember()> _
    Public Property SUserSupplied() As String


End Class
