' Defines a data contract for one record. The DataContractSerializer sends each property as an
' element of the same name, under the contract name and namespace below. The class has no logic,
' so every value comes from the caller or from the other end.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
<System.Diagnostics.DebuggerStepThrough()> _
<System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0")> _
<DataContract(Name:="FamilyReferral", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FamilyReferral
    Inherits WICBusinessObject

    ''' <summary>
    ''' The DataContractSerializer does not call constructors when it deserializes, so code added
    ''' here runs only for objects created with New.
    ''' </summary>
    Sub New()

    End Sub

#Region "Properties"

    <DataMember()> _
    Public Property BFam_ID As System.Guid
    <DataMember()> _
    Public Property FollowupCd As String
    <DataMember()> _
    Public Property ID As System.Guid
    <DataMember()> _
    Public Property InsertDt As Date
    <DataMember()> _
    Public Property InsertStfpID As System.Guid
    <DataMember()> _
    Public Property ModifyDt As Date
    <DataMember()> _
    Public Property ModifyStfpID As System.Guid
    <DataMember()> _
    Public Property Org_ID As System.Nullable(Of System.Guid)
    ''' <summary>
    ''' RecordedDt, RecordedDtAsSaved and RecordedDtDate are separate members, and nothing here
    ''' derives one from another or keeps them in step.
    ''' </summary>
    <DataMember()> _
    Public Property RecordedDt As DateTimeOffset
    <DataMember()> _
    Public Property RecordedDtAsSaved As DateTimeOffset
    <DataMember()> _
    Public Property RecordedDtDate As Date
    <DataMember()> _
    Public Property SI_ID As System.Nullable(Of System.Guid)
    <DataMember()> _
    Public Property TypeCd As String

#End Region

End Class
