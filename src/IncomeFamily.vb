' Defines a data contract holding one record plus arrays of child contract objects, which the
' DataContractSerializer sends as a single graph. Each child type appears twice, as a List array
' and a DeletedList array, and each is serialized as its own element. The class does nothing with
' these arrays, so callers decide what goes into each one.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="IncomeFamily", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class IncomeFamily
    Inherits WICBusinessObject

#Region "Properties"

    <DataMember()> _
    Public Property BFam_ID As Guid
    ''' <summary>
    ''' Nullable Decimal, so an absent number travels as nil rather than as zero.
    ''' </summary>
    <DataMember()> _
    Public Property CardNr As System.Nullable(Of Decimal)
    <DataMember()> _
    Public Property Description As String
    ''' <summary>
    ''' Any of these arrays may be null. A null array serializes as nil and deserializes back to
    ''' null, not to an empty array, so readers should check before looping.
    ''' </summary>
    <DataMember()> _
    Public Property EBTCardDeletedList As EBTCard()
    <DataMember()> _
    Public Property EBTCardList As EBTCard()
    <DataMember()> _
    Public Property EBTUndistributedFoodDeletedList As EBTUndistributedFood()
    <DataMember()> _
    Public Property EBTUndistributedFoodList As EBTUndistributedFood()
    <DataMember()> _
    Public Property EUIssuanceRemovedDeletedList As EUIssuanceRemoved()
    <DataMember()> _
    Public Property EUIssuanceRemovedList As EUIssuanceRemoved()
    <DataMember()> _
    Public Property EconomicUnitNr As Long
    <DataMember()> _
    Public Property EffectiveDt As DateTimeOffset
    ''' <summary>
    ''' EndDt is nullable while EffectiveDt is not, so a record can be sent without an end date but
    ''' never without an effective date.
    ''' </summary>
    <DataMember()> _
    Public Property EndDt As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property ID As Guid
    <DataMember()> _
    Public Property IncomeDetermDeletedList As IncomeDeterm()
    <DataMember()> _
    Public Property IncomeDetermList As IncomeDeterm()
    <DataMember()> _
    Public Property InsertDt As Date
    <DataMember()> _
    Public Property InsertStfpId As Guid
    <DataMember()> _
    Public Property ModifyDt As Date
    <DataMember()> _
    Public Property ModifyStfpID As Guid
    <DataMember()> _
    Public Property TransferAvailDtTm As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property TransferFirstUseDt As System.Nullable(Of DateTimeOffset)
    <DataMember()> _
    Public Property TransferLastUseDt As System.Nullable(Of DateTimeOffset)

#End Region

End Class
