Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects


''' <summary>
''' Serialized under the contract name and namespace set here, so these attribute values, not the
''' class name, must stay fixed for existing callers.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="InfantBorn", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class InfantBorn
    Inherits WICBusinessObject

    ''' <summary>
    ''' Like Preg_ID, this is not nullable, so an unset ID arrives as Guid.Empty.
    ''' </summary>
    <DataMember()> _
    Public Property ID As Guid

    <DataMember()> _
    Public Property InfantFullName As String

    ''' <summary>
    ''' Date carries no UTC offset.
    ''' </summary>
    <DataMember()> _
    Public Property InsertDt As Date

    <DataMember()> _
    Public Property InsertStfpID As Guid

    ''' <summary>
    ''' This is not nullable, so an unset value arrives as Guid.Empty.
    ''' </summary>
    <DataMember()> _
    Public Property Preg_ID As Guid

End Class
