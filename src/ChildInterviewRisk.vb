' Defines a serializable record for one risk entry on a child interview, with audit stamps. Only
' properties marked DataMember are sent by DataContractSerializer, and each goes under its exact
' property name.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<DataContract()> _
Public Class ChildInterviewRisk
    Inherits WICBusinessObject

#Region "accessors"

    <DataMember()> _
    Public Property IC_ID As Guid

    <DataMember()> _
    Public Property ID As Guid

    <DataMember()> _
    Public Property InsertDt As DateTime

    <DataMember()> _
    Public Property InsertStfpID As Guid

    <DataMember()> _
    Public Property ModifyDt As DateTime

    <DataMember()> _
    Public Property ModifyStfpID As Guid

    <DataMember()> _
    Public Property PRC_ID As Guid

    ''' <summary>
    ''' RiskCd and RiskList are free strings. Nothing here checks them against each other or against
    ''' any lookup.
    ''' </summary>
    <DataMember()> _
    Public Property RiskCd As String

    <DataMember()> _
    Public Property RiskList As String

#End Region

End Class
