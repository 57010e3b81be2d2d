' Defines a data-contract object holding only an ID, a quantity and a PCon_ID. These are the same
' three names and types that SFIContents carries, without its SFI_ID and insert fields.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), DataContract(Name:="SFIFoodItem", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> Public Class SFIFoodItem
     Inherits WICBusinessObject

#Region "Properties"
    <DataMember()> Public Property ID As Guid
    <DataMember()> Public Property ItemQt As Decimal
    <DataMember()> Public Property PCon_ID As Guid

#End Region

End Class
