' Carries one contact record across a WCF boundary as a DataContract, so its namespace string and
' property names must match the peer exactly, and renaming either breaks the exchange.
' DataContractSerializer writes any base-type data members first, then these in ordinal name
' order, whatever order they are declared in. The record nests BFPCDocumentation items in two
' arrays of that type.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

''' <summary>
''' http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects
''' </summary>
<DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class BFPCContact
    Inherits WICBusinessObject

    ''' <summary>
    ''' Each array is Nothing unless a caller sets it, and nothing here keeps the two arrays from
    ''' sharing items.
    ''' </summary>
    <DataMember()> _
    Public Property BFPCDocumentationDeletedList As BFPCDocumentation()

    <DataMember()> _
    Public Property BFPCDocumentationList As BFPCDocumentation()

    <DataMember()> _
    Public Property BFPC_ID As Guid

    ''' <summary>
    ''' ContactDt, ContactDtAsSaved and ContactDtDate are separate auto-properties, so setting one
    ''' leaves the others unchanged.
    ''' </summary>
    <DataMember()> _
    Public Property ContactDt As DateTimeOffset

    <DataMember()> _
    Public Property ContactDtAsSaved As DateTimeOffset

    <DataMember()> _
    Public Property ContactDtDate As Date

    <DataMember()> _
    Public Property ContactTypeCd As String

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
    Public Property Notes As String

    <DataMember()> _
    Public Property Preg_ID As Guid

    <DataMember()> _
    Public Property RecordedDt As DateTimeOffset

    <DataMember()> _
    Public Property RecordedDtAsSaved As DateTimeOffset

    <DataMember()> _
    Public Property RecordedDtDate As Date

End Class
