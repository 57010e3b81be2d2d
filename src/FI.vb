' Carries one FI record across a serialization boundary as a data contract. Each private field
' backs exactly one public property marked as a data member, and the serializer reads and writes
' the record only through those properties. The record mixes nullable amounts and timestamps,
' plain flags and counters, string codes, Guid keys, and two pairs of child arrays of
' FIPeerGroupPrice and MFIGrouping. No property validates, converts or raises notifications, so
' every assigned value is stored and later emitted unchanged, and the properties can be set in any
' order.
Imports System.Runtime.Serialization

''' <summary>
''' The contract name and namespace fixed here are what the other end of the wire matches on, so
''' changing either, or renaming a property, stops existing peers from recognizing the data. No
''' Order is given on the members, so the serializer writes inherited members first and then this
''' class's members in ordinal name order; the field list below already follows that order. The
''' step-through attribute makes the debugger skip these property bodies when stepping.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 DataContract(Name:="FI", [Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")> _
Public Class FI
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' Nullable amounts stay Nothing until set. The serializer then writes an explicit nil element
    ''' rather than leaving the member out, because no data member here turns off emitting default
    ''' values.
    ''' </summary>
    Private AvgPriceAmtField As System.Nullable(Of Decimal)
    ''' <summary>
    ''' Short limits the counter to -32768 through 32767. Converting an Integer of 40000 into it
    ''' with CShort throws OverflowException while integer overflow checks are on, which is the
    ''' project default.
    ''' </summary>
    Private BankExtractCtrField As Short
    Private BankExtractDtField As System.Nullable(Of DateTimeOffset)
    ''' <summary>
    ''' A non-nullable flag cannot express an unknown state. An unset flag is False and is sent as
    ''' False, the same as one that was deliberately cleared.
    ''' </summary>
    Private BankExtractInField As Boolean
    Private BankPayRequestDtField As System.Nullable(Of DateTimeOffset)
    Private BankRejectAmtField As System.Nullable(Of Decimal)
    Private BankRejectCdField As String
    Private BankRejectDtField As System.Nullable(Of DateTimeOffset)
    Private CashValueVoucherInField As Boolean
    Private CheckMailedRsnCdField As String
    ''' <summary>
    ''' Plain Guid keys hold the Guid default when never assigned and are always written. The
    ''' nullable keys PRX_ID, Part_ID and Vend_ID differ: they can be Nothing and are then sent as
    ''' nil.
    ''' </summary>
    Private Cln_IDField As Guid
    Private ComplianceBuyInField As Boolean
    Private CreateDtField As System.Nullable(Of DateTimeOffset)
    Private DBSourceField As String
    Private DirectShipInField As Boolean
    Private ExpirationDtField As System.Nullable(Of DateTimeOffset)
    ''' <summary>
    ''' Two arrays of the same element type sit on this object, one named as the current set and one
    ''' as the deleted set. The class does not keep them disjoint or copy them. A Nothing array and
    ''' an empty array are distinct states and are serialized differently, as nil versus an empty
    ''' element.
    ''' </summary>
    Private FIPeerGroupPriceDeletedListField() As FIPeerGroupPrice
    Private FIPeerGroupPriceListField() As FIPeerGroupPrice
    ''' <summary>
    ''' Byte limits this counter to 0 through 255. Converting 256 into it throws OverflowException
    ''' under default checks.
    ''' </summary>
    Private FISeqNrField As Byte
    Private FI_NrField As String
    Private FirstUseDtField As System.Nullable(Of DateTimeOffset)
    Private IDField As Guid
    ''' <summary>
    ''' InsertDt is a plain Date with no offset, while the other timestamps are DateTimeOffset. A
    ''' value taken at +02:00 keeps that offset only in the DateTimeOffset members, so the two kinds
    ''' can only be compared after converting them to a common basis.
    ''' </summary>
    Private InsertDtField As Date
    Private InsertStfpIDField As Guid
    Private LastUseDtField As System.Nullable(Of DateTimeOffset)
    Private MFIGroupingDeletedListField() As MFIGrouping
    Private MFIGroupingListField() As MFIGrouping
    Private MailedInField As Boolean
    Private NotToExceedAmtField As System.Nullable(Of Decimal)
    Private OriginalFINrField As String
    ''' <summary>
    ''' Nullable keys may be Nothing, which the serializer sends as nil.
    ''' </summary>
    Private PRX_IDField As System.Nullable(Of Guid)
    Private Part_IDField As System.Nullable(Of Guid)
    ''' <summary>
    ''' The three proration codes are independent strings with no cross-check here. Setting an
    ''' override code does not change ProrationCd in this class, so any precedence between them is
    ''' decided by the code that reads them.
    ''' </summary>
    Private ProrationCdField As String
    Private ProrationOverrideCdField As String
    Private ProrationReissueOverrideCdField As String
    Private RebateProcDtField As System.Nullable(Of DateTimeOffset)
    Private RedemptionAmtField As System.Nullable(Of Decimal)
    Private RedemptionDtField As System.Nullable(Of DateTimeOffset)
    Private ReissuedFIInField As Boolean
    Private ReissuedToVendorInField As Boolean
    Private SFI_IDField As Guid
    Private Stfp_IDField As Guid
    Private Vend_IDField As System.Nullable(Of Guid)
    ''' <summary>
    ''' The void date and the void reason are separate members; setting one neither sets nor clears
    ''' the other.
    ''' </summary>
    Private VoidDtField As System.Nullable(Of DateTimeOffset)
    Private VoidReasonCdField As String

    <DataMember()> _
    Public Property AvgPriceAmt() As System.Nullable(Of Decimal)
        Get
            Return Me.AvgPriceAmtField
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me.AvgPriceAmtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankExtractCtr() As Short
        Get
            Return Me.BankExtractCtrField
        End Get
        Set(ByVal value As Short)
            Me.BankExtractCtrField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankExtractDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.BankExtractDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.BankExtractDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankExtractIn() As Boolean
        Get
            Return Me.BankExtractInField
        End Get
        Set(ByVal value As Boolean)
            Me.BankExtractInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankPayRequestDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.BankPayRequestDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.BankPayRequestDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankRejectAmt() As System.Nullable(Of Decimal)
        Get
            Return Me.BankRejectAmtField
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me.BankRejectAmtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankRejectCd() As String
        Get
            Return Me.BankRejectCdField
        End Get
        Set(ByVal value As String)
            Me.BankRejectCdField = value
        End Set
    End Property

    <DataMember()> _
    Public Property BankRejectDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.BankRejectDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.BankRejectDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property CashValueVoucherIn() As Boolean
        Get
            Return Me.CashValueVoucherInField
        End Get
        Set(ByVal value As Boolean)
            Me.CashValueVoucherInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property CheckMailedRsnCd() As String
        Get
            Return Me.CheckMailedRsnCdField
        End Get
        Set(ByVal value As String)
            Me.CheckMailedRsnCdField = value
        End Set
    End Property

    <DataMember()> _
    Public Property Cln_ID() As Guid
        Get
            Return Me.Cln_IDField
        End Get
        Set(ByVal value As Guid)
            Me.Cln_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ComplianceBuyIn() As Boolean
        Get
            Return Me.ComplianceBuyInField
        End Get
        Set(ByVal value As Boolean)
            Me.ComplianceBuyInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property CreateDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.CreateDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.CreateDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property DBSource() As String
        Get
            Return Me.DBSourceField
        End Get
        Set(ByVal value As String)
            Me.DBSourceField = value
        End Set
    End Property

    <DataMember()> _
    Public Property DirectShipIn() As Boolean
        Get
            Return Me.DirectShipInField
        End Get
        Set(ByVal value As Boolean)
            Me.DirectShipInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ExpirationDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.ExpirationDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.ExpirationDtField = value
        End Set
    End Property

    ''' <summary>
    ''' The getter returns the stored array itself, not a copy, so a caller that changes an element
    ''' changes this record. The property is declared before FIPeerGroupPriceDeletedList but is
    ''' written after it on the wire, because 'D' sorts before 'L'.
    ''' </summary>
    <DataMember()> _
    Public Property FIPeerGroupPriceList() As FIPeerGroupPrice()
        Get
            Return Me.FIPeerGroupPriceListField
        End Get
        Set(ByVal value As FIPeerGroupPrice())
            Me.FIPeerGroupPriceListField = value
        End Set
    End Property

    <DataMember()> _
    Public Property FIPeerGroupPriceDeletedList() As FIPeerGroupPrice()
        Get
            Return Me.FIPeerGroupPriceDeletedListField
        End Get
        Set(ByVal value As FIPeerGroupPrice())
            Me.FIPeerGroupPriceDeletedListField = value
        End Set
    End Property

    <DataMember()> _
    Public Property FISeqNr() As Byte
        Get
            Return Me.FISeqNrField
        End Get
        Set(ByVal value As Byte)
            Me.FISeqNrField = value
        End Set
    End Property

    ''' <summary>
    ''' The string is kept exactly as assigned. Nothing and an empty string are separate values and
    ''' serialize differently.
    ''' </summary>
    <DataMember()> _
    Public Property FI_Nr() As String
        Get
            Return Me.FI_NrField
        End Get
        Set(ByVal value As String)
            Me.FI_NrField = value
        End Set
    End Property

    <DataMember()> _
    Public Property FirstUseDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.FirstUseDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.FirstUseDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ID() As Guid
        Get
            Return Me.IDField
        End Get
        Set(ByVal value As Guid)
            Me.IDField = value
        End Set
    End Property

    ''' <summary>
    ''' Date has no nullable wrapper here, so an unset value is Date.MinValue rather than nil.
    ''' </summary>
    <DataMember()> _
    Public Property InsertDt() As Date
        Get
            Return Me.InsertDtField
        End Get
        Set(ByVal value As Date)
            Me.InsertDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property InsertStfpID() As Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(ByVal value As Guid)
            Me.InsertStfpIDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property LastUseDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.LastUseDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.LastUseDtField = value
        End Set
    End Property

    ''' <summary>
    ''' This pair follows the same pattern as the peer-group pair: the getter hands back the stored
    ''' array, and MFIGroupingDeletedList is written before this list on the wire.
    ''' </summary>
    <DataMember()> _
    Public Property MFIGroupingList() As MFIGrouping()
        Get
            Return Me.MFIGroupingListField
        End Get
        Set(ByVal value As MFIGrouping())
            Me.MFIGroupingListField = value
        End Set
    End Property

    <DataMember()> _
    Public Property MFIGroupingDeletedList() As MFIGrouping()
        Get
            Return Me.MFIGroupingDeletedListField
        End Get
        Set(ByVal value As MFIGrouping())
            Me.MFIGroupingDeletedListField = value
        End Set
    End Property

    <DataMember()> _
    Public Property MailedIn() As Boolean
        Get
            Return Me.MailedInField
        End Get
        Set(ByVal value As Boolean)
            Me.MailedInField = value
        End Set
    End Property

    ''' <summary>
    ''' Nothing here keeps AvgPriceAmt at or below NotToExceedAmt; both amounts are stored
    ''' independently as assigned.
    ''' </summary>
    <DataMember()> _
    Public Property NotToExceedAmt() As System.Nullable(Of Decimal)
        Get
            Return Me.NotToExceedAmtField
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me.NotToExceedAmtField = value
        End Set
    End Property

    ''' <summary>
    ''' OriginalFINr has the same type as FI_Nr but is a separate member, and nothing here copies
    ''' one into the other.
    ''' </summary>
    <DataMember()> _
    Public Property OriginalFINr() As String
        Get
            Return Me.OriginalFINrField
        End Get
        Set(ByVal value As String)
            Me.OriginalFINrField = value
        End Set
    End Property

    <DataMember()> _
    Public Property PRX_ID() As System.Nullable(Of Guid)
        Get
            Return Me.PRX_IDField
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me.PRX_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property Part_ID() As System.Nullable(Of Guid)
        Get
            Return Me.Part_IDField
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me.Part_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ProrationCd() As String
        Get
            Return Me.ProrationCdField
        End Get
        Set(ByVal value As String)
            Me.ProrationCdField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ProrationOverrideCd() As String
        Get
            Return Me.ProrationOverrideCdField
        End Get
        Set(ByVal value As String)
            Me.ProrationOverrideCdField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ProrationReissueOverrideCd() As String
        Get
            Return Me.ProrationReissueOverrideCdField
        End Get
        Set(ByVal value As String)
            Me.ProrationReissueOverrideCdField = value
        End Set
    End Property

    <DataMember()> _
    Public Property RebateProcDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.RebateProcDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.RebateProcDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property RedemptionAmt() As System.Nullable(Of Decimal)
        Get
            Return Me.RedemptionAmtField
        End Get
        Set(ByVal value As System.Nullable(Of Decimal))
            Me.RedemptionAmtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property RedemptionDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.RedemptionDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.RedemptionDtField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ReissuedFIIn() As Boolean
        Get
            Return Me.ReissuedFIInField
        End Get
        Set(ByVal value As Boolean)
            Me.ReissuedFIInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property ReissuedToVendorIn() As Boolean
        Get
            Return Me.ReissuedToVendorInField
        End Get
        Set(ByVal value As Boolean)
            Me.ReissuedToVendorInField = value
        End Set
    End Property

    <DataMember()> _
    Public Property SFI_ID() As Guid
        Get
            Return Me.SFI_IDField
        End Get
        Set(ByVal value As Guid)
            Me.SFI_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property Stfp_ID() As Guid
        Get
            Return Me.Stfp_IDField
        End Get
        Set(ByVal value As Guid)
            Me.Stfp_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property Vend_ID() As System.Nullable(Of Guid)
        Get
            Return Me.Vend_IDField
        End Get
        Set(ByVal value As System.Nullable(Of Guid))
            Me.Vend_IDField = value
        End Set
    End Property

    <DataMember()> _
    Public Property VoidDt() As System.Nullable(Of DateTimeOffset)
        Get
            Return Me.VoidDtField
        End Get
        Set(ByVal value As System.Nullable(Of DateTimeOffset))
            Me.VoidDtField = value
        End Set
    End Property

    ''' <summary>
    ''' VoidReasonCd, like the other code strings, is free text to this class; no list of allowed
    ''' codes is checked.
    ''' </summary>
    <DataMember()> _
    Public Property VoidReasonCd() As String
        Get
            Return Me.VoidReasonCdField
        End Get
        Set(ByVal value As String)
            Me.VoidReasonCdField = value
        End Set
    End Property
End Class
