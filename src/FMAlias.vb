' Carries one alternate name record across a service boundary as a data contract, adding name
' parts, a status string and audit stamps to whatever WICBusinessObject supplies. The class has no
' behaviour of its own. FamilyMember holds instances in two arrays, so this type travels inside
' that contract's payload.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' The contract name and namespace, not the class name, identify this type on the wire, so changing
''' either breaks peers that expect the current values.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="FMAlias", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FMAlias
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property FMem_ID() As Global.System.Guid

    <DataMember()> _
    Public Property FirstName() As String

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

    ''' <summary>
    ''' Unlike the audit DateTime fields, this is nullable, so Nothing is an accepted value and is
    ''' written as a nil element.
    ''' </summary>
    <DataMember()> _
    Public Property RecordedDt() As Global.System.Nullable(Of Global.System.DateTimeOffset)

    <DataMember()> _
    Public Property Status() As String

End Class
