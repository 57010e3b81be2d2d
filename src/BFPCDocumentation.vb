' Carries one documentation record as a DataContract, the element type of BFPCContact's two
' documentation arrays, holding only Guid and Date values. No member sets IsRequired, so a message
' that lacks an element leaves that property at Guid.Empty or Date.MinValue instead of failing.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects
''' </summary>
<DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class BFPCDocumentation
    Inherits WICBusinessObject

    <DataMember()> _
    Public Property BFPCC_ID As Guid

    <DataMember()> _
    Public Property BFPCT_ID As Guid

    <DataMember()> _
    Public Property ID As Guid

    <DataMember()> _
    Public Property InsertDt As Date

    <DataMember()> _
    Public Property InsertStfpID As Guid

    <DataMember()> _
    Public Property ModifyDt As Date

    <DataMember()> _
    Public Property ModifyStfpID As Guid

End Class
