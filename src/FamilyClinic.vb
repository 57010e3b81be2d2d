' Pairs a BFam_ID with a Cln_ID for a period starting at EffectiveDt, serialized as a data
' contract with audit stamps and no behaviour.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="FamilyClinic", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FamilyClinic
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property BFam_ID() As Global.System.Guid

    <DataMember()> _
    Public Property Cln_ID() As Global.System.Guid

    ''' <summary>
    ''' EffectiveDt must always carry a value, while EndDt may be Nothing. Nothing in the class
    ''' checks that EndDt falls after EffectiveDt.
    ''' </summary>
    <DataMember()> _
    Public Property EffectiveDt() As Global.System.DateTimeOffset

    <DataMember()> _
    Public Property EndDt() As Global.System.Nullable(Of Global.System.DateTimeOffset)

    <DataMember()> _
    Public Property ID() As Global.System.Guid

    ''' <summary>
    ''' InsertDt and ModifyDt are plain DateTime values without an offset, unlike the DateTimeOffset
    ''' period fields above.
    ''' </summary>
    <DataMember()> _
    Public Property InsertDt() As Global.System.DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Global.System.Guid

    <DataMember()> _
    Public Property ModifyDt() As Global.System.DateTime

    <DataMember()> _
    Public Property ModifyStfpID() As Global.System.Guid

End Class
