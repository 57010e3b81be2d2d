' Defines a data contract for one header record that carries its RiskDet rows as arrays, so a
' single send moves the header and all its details as one serialized graph. The insert and modify
' stamps use Date, while the recorded and resolved times use DateTimeOffset and keep their offset.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="RiskHeader", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class RiskHeader
    Inherits WICBusinessObject

#Region "Properties"

    <DataMember()> _
    Public Property Cert_ID As System.Nullable(Of Guid)
    <DataMember()> _
    Public Property HRResolvedDt As System.Nullable(Of DateTimeOffset)
    ''' <summary>
    ''' HRResolvedIn is a plain Boolean, while HRResolvedDt and HRResolvedStfpID are nullable.
    ''' Nothing here ties the three together, so a True flag can travel alongside a nil date.
    ''' </summary>
    <DataMember()> _
    Public Property HRResolvedIn As Boolean
    <DataMember()> _
    Public Property HRResolvedStfpID As System.Nullable(Of Guid)
    <DataMember()> _
    Public Property HighRiskIn As Boolean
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
    <DataMember()> _
    Public Property MoreAssessmentIn As Boolean
    <DataMember()> _
    Public Property Part_ID As Guid
    <DataMember()> _
    Public Property RecordedDt As DateTimeOffset
    ''' <summary>
    ''' Both arrays may be null. A null array serializes as nil and deserializes back to null, not
    ''' to an empty array.
    ''' </summary>
    <DataMember()> _
    Public Property RiskDetDeletedList As RiskDet()
    <DataMember()> _
    Public Property RiskDetList As RiskDet()
    <DataMember()> _
    Public Property UpdateDt As System.Nullable(Of Date)
    <DataMember()> _
    Public Property UpdateStfpID As System.Nullable(Of Guid)

#End Region

End Class
