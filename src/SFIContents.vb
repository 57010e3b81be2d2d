' Defines a data-contract object holding one quantity for a PCon_ID under an SFI_ID, plus its own
' ID and insert stamp, all serialized as named DataMember auto-properties.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), DataContract(Name:="SFIContents", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> Public Class SFIContents
    Inherits WICBusinessObject

    <DataMember()> Public Property ID As System.Guid

    ''' <summary>
    ''' These members use fully qualified System types, which serialize the same as Guid and Date
    ''' do.
    ''' </summary>
    <DataMember()> Public Property InsertDt As System.DateTime

    <DataMember()> Public Property InsertStfpID As System.Guid

    <DataMember()> Public Property ItemQt As Decimal

    <DataMember()> Public Property PCon_ID As System.Guid

    <DataMember()> Public Property SFI_ID As System.Guid

End Class
