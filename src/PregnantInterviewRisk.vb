' Carries one risk entry for an interview as a data contract made of plain auto-properties. Its
' links to other records are bare Guids, which default to Guid.Empty when unset.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="PregnantInterviewRisk", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
  Public Class PregnantInterviewRisk
    Inherits WICBusinessObject

#Region "Data Contract Properties"

    <DataMember()> _
    Public Property ID As System.Guid

    <DataMember()> _
    Public Property IP_ID As System.Guid

    <DataMember()> _
    Public Property InsertDt As Date

    <DataMember()> _
    Public Property InsertStfpID As System.Guid

    <DataMember()> _
    Public Property ModifyDt As Date

    <DataMember()> _
    Public Property ModifyStfpID As System.Guid

    <DataMember()> _
    Public Property PRC_ID As System.Guid

    ''' <summary>
    ''' Neither RiskCd nor RiskList is validated here.
    ''' </summary>
    <DataMember()> _
    Public Property RiskCd As String

    <DataMember()> _
    Public Property RiskList As String

#End Region

  End Class
