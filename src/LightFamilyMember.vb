Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' A family member without its lists, as returned in LightBenefitFamilyDatasetEntity.
''' </summary>
<Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="LightFamilyMember", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class LightFamilyMember
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property BFam_ID() As Global.System.Guid

    ''' <summary>
    ''' BirthDt is the only nullable member, so an unknown birth date stays Nothing rather than a
    ''' default date.
    ''' </summary>
    <DataMember()> _
    Public Property BirthDt() As Global.System.Nullable(Of Global.System.DateTimeOffset)

    ''' <summary>
    ''' FFMemberID is a plain Integer, so a missing element reads as 0.
    ''' </summary>
    <DataMember()> _
    Public Property FFMemberID() As Integer

    ''' <summary>
    ''' The name members are strings and may arrive as Nothing.
    ''' </summary>
    <DataMember()> _
    Public Property FirstName() As String

    <DataMember()> _
    Public Property ID() As Global.System.Guid

    <DataMember()> _
    Public Property LastName() As String

    <DataMember()> _
    Public Property LastNameSuffix() As String

    <DataMember()> _
    Public Property MiddleName() As String

End Class
