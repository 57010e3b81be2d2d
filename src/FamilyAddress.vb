' Holds one address record as a data contract, with its effective and end dates, three Boolean
' flags and audit stamps, under the same namespace as the other types here. Each date is kept
' three ways: a DateTimeOffset, an AsSaved copy and a plain DateTime. Nothing in the class links
' these, so whoever fills the object must set all three consistently.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects

<Global.System.Diagnostics.DebuggerStepThrough(), _
 Global.System.CodeDom.Compiler.GeneratedCode("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="FamilyAddress", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FamilyAddress
    Inherits WICBusinessObject

    ''' <summary>
    ''' Each DataMember takes its wire name from the property, so renaming a property silently
    ''' changes the serialized element.
    ''' </summary>
    <DataMember()> _
    Public Property AddressTypeCd() As String

    <DataMember()> _
    Public Property Apartment() As String

    <DataMember()> _
    Public Property AttentionNm() As String

    <DataMember()> _
    Public Property BFam_ID() As Global.System.Guid

    <DataMember()> _
    Public Property City() As String

    <DataMember()> _
    Public Property CountyNm() As String

    ''' <summary>
    ''' EffectiveDt is a non-nullable DateTimeOffset, so an unset value is serialized as
    ''' DateTimeOffset's default rather than being left out.
    ''' </summary>
    <DataMember()> _
    Public Property EffectiveDt() As Global.System.DateTimeOffset

    <DataMember()> _
    Public Property EffectiveDtAsSaved() As Global.System.DateTimeOffset

    <DataMember()> _
    Public Property EffectiveDtDate() As Global.System.DateTime

    ''' <summary>
    ''' The end-date trio is nullable, so Nothing is allowed here, while the effective-date trio
    ''' always carries a value.
    ''' </summary>
    <DataMember()> _
    Public Property EndDt() As Global.System.Nullable(Of Global.System.DateTimeOffset)

    <DataMember()> _
    Public Property EndDtAsSaved() As Global.System.Nullable(Of Global.System.DateTimeOffset)

    <DataMember()> _
    Public Property EndDtDate() As Global.System.Nullable(Of Global.System.DateTime)

    <DataMember()> _
    Public Property HomelessIn() As Boolean

    <DataMember()> _
    Public Property ID() As Global.System.Guid

    <DataMember()> _
    Public Property InsertDt() As Global.System.DateTime

    <DataMember()> _
    Public Property InsertStfpID() As Global.System.Guid

    <DataMember()> _
    Public Property MigrantIn() As Boolean

    <DataMember()> _
    Public Property ModifyDt() As Global.System.DateTime

    <DataMember()> _
    Public Property ModifyStfpID() As Global.System.Guid

    <DataMember()> _
    Public Property POBox() As String

    <DataMember()> _
    Public Property RefugeeIn() As Boolean

    <DataMember()> _
    Public Property State() As String

    <DataMember()> _
    Public Property StreetAddrLine1() As String

    <DataMember()> _
    Public Property StreetAddrLine2() As String

    <DataMember()> _
    Public Property ZipCode() As String

    <DataMember()> _
    Public Property ZipPlus4() As String

End Class
