' Defines a data contract for one detail row; instances travel inside the RiskDetList and
' RiskDetDeletedList arrays of RiskHeader.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="RiskDet", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class RiskDet
    Inherits WICBusinessObject

#Region "Properties"

    ''' <summary>
    ''' A three-state flag: Nothing serializes as nil, which is distinct from False, whereas
    ''' ManuallyEnteredIn always carries a value.
    ''' </summary>
    <DataMember()> _
    Public Property CopiedFromPreviousIn As System.Nullable(Of Boolean)
    <DataMember()> _
    Public Property ID As Guid
    <DataMember()> _
    Public Property InsertDt As Date
    <DataMember()> _
    Public Property InsertStfpID As Guid
    <DataMember()> _
    Public Property ManuallyEnteredIn As Boolean
    <DataMember()> _
    Public Property ModifyDt As Date
    <DataMember()> _
    Public Property ModifyStfpID As Guid
    <DataMember()> _
    Public Property ParticipantRiskCd As String
    ''' <summary>
    ''' Int16 limits the value to the range -32768 to 32767, and nil is sent when the value is
    ''' unset.
    ''' </summary>
    <DataMember()> _
    Public Property ParticipantRiskPrtyNr As System.Nullable(Of Int16)
    <DataMember()> _
    Public Property RskH_ID As Guid

#End Region

End Class
