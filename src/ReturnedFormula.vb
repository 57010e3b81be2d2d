Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
''' <summary>
''' The contract name and namespace here, not the class name, identify this type on the wire.
''' </summary>
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="ReturnedFormula", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class ReturnedFormula
    Inherits WICBusinessObject

    ''' <summary>
    ''' DateTimeOffset keeps the offset with the instant, as do LastUseDt and ReturnDt.
    ''' </summary>
    <DataMember()> _
    Public Property FirstUseDt As DateTimeOffset
    <DataMember()> _
    Public Property ID As Guid
    ''' <summary>
    ''' A plain Date with no offset, unlike the other date fields in this class.
    ''' </summary>
    <DataMember()> _
    Public Property InsertDt As Date
    <DataMember()> _
    Public Property InsertStfpID As Guid
    <DataMember()> _
    Public Property LastUseDt As DateTimeOffset
    ''' <summary>
    ''' Not nullable, so an unset value arrives as Guid.Empty; the same holds for every Guid here.
    ''' </summary>
    <DataMember()> _
    Public Property PCon_ID As Guid
    <DataMember()> _
    Public Property Part_ID As Guid
    ''' <summary>
    ''' This holds -32,768 to 32,767 only. Widening the type changes the contract for existing
    ''' callers.
    ''' </summary>
    <DataMember()> _
    Public Property Quantity As Int16
    <DataMember()> _
    Public Property ReturnDt As DateTimeOffset
    <DataMember()> _
    Public Property Stfp_ID As Guid

End Class
