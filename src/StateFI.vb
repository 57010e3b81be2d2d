' Defines a data-contract object for one ReportingFINr, with its ID, its insert stamp and two
' arrays of SFIContents. The serializer writes the arrays as nested collections under the same
' contract namespace.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<System.Diagnostics.DebuggerStepThrough(), System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), DataContract(Name:="StateFI", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> Public Class StateFI
    Inherits WICBusinessObject

    <DataMember()> Public Property ID As System.Guid

    <DataMember()> Public Property InsertDt As System.DateTime

    <DataMember()> Public Property InsertStfpID As System.Guid

    <DataMember()> Public Property ReportingFINr As Integer

    ''' <summary>
    ''' Neither array is marked required, so either one may arrive as Nothing rather than as an
    ''' empty array, and looping over it then throws.
    ''' </summary>
    <DataMember()> Public Property SFIContentsDeletedList() As SFIContents()

    <DataMember()> Public Property SFIContentsList() As SFIContents()

End Class
