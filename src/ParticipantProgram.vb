' Defines a data contract of three Guid keys plus insert and modify audit fields, serialized by
' DataContractSerializer under the class name and namespace given in the attribute.
Imports System.Runtime.Serialization

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="ParticipantProgram", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ParticipantProgram
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject


    <DataMember()> _
    Public Property ID() As System.Guid
    <DataMember()> _
    Public Property InsertDt() As System.DateTime
    <DataMember()> _
    Public Property InsertStfpID() As System.Guid
    ''' <summary>
    ''' ModifyDt is a plain DateTime, so an unset value travels as DateTime.MinValue, and its Kind
    ''' decides how the serializer writes any time zone.
    ''' </summary>
    <DataMember()> _
    Public Property ModifyDt() As System.DateTime
    <DataMember()> _
    Public Property ModifyStfpID() As System.Guid
    <DataMember()> _
    Public Property PI_ID() As System.Guid
    <DataMember()> _
    Public Property Prog_ID() As System.Guid


End Class
