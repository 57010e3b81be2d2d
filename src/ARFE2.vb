' Carries one line item as a data contract: every property is an optional DataMember that passes
' straight through to its private field, so the serializer's calls to the getters and setters are
' the only path data takes in and out. ARFE2 items travel inside ARFD4's two arrays, and ARFD4_ID
' has the same type as an ARFD4's ID, but the class does not check that the two match. Members
' missing from a received message keep their type defaults, such as 0 for the amounts and Nothing
' for the Nullable members.
Imports System.Runtime.Serialization

'''<summary>
'''  Data definition for object ARFE2
'''</summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="ARFE2")> _
Public Class ARFE2
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' Not Nullable, so an item never given a parent reads Guid.Empty; no code here compares it
    ''' with the ID of the ARFD4 whose array holds the item.
    ''' </summary>
    Private ARFD4_IDField As System.Guid

    ''' <summary>
    ''' Byte limits this to 0 through 255; under VB's default overflow checking, CByte(256) throws
    ''' OverflowException before the setter is reached.
    ''' </summary>
    Private CategoryNrField As System.Byte

    ''' <summary>
    ''' Decimal keeps the amount exact; no rule links it to PaidAmt or ItemDiscountAmt.
    ''' </summary>
    Private ClaimedAmtField As System.Decimal

    ''' <summary>
    ''' Nullable, so no value stays distinct from Guid.Empty; the same holds for DP_ID below.
    ''' </summary>
    Private DPI_IDField As System.Nullable(Of System.Guid)

    Private DP_IDField As System.Nullable(Of System.Guid)

    Private IDField As System.Guid

    Private InsertDtField As System.DateTime

    Private InsertStfpIDField As System.Guid

    ''' <summary>
    ''' Nullable unlike ClaimedAmt and PaidAmt, so an item can carry no discount at all (Nothing),
    ''' which differs from a discount of 0.
    ''' </summary>
    Private ItemDiscountAmtField As System.Nullable(Of System.Decimal)

    Private MRCCdField As System.String

    ''' <summary>
    ''' Int16 holds -32,768 through 32,767; CShort(40000) throws OverflowException, so wider values
    ''' must be range-checked before assignment.
    ''' </summary>
    Private OrigAddSeqNrField As System.Int16

    Private PaidAmtField As System.Decimal

    ''' <summary>
    ''' Decimal, so fractional quantities such as 1.5 or 0.25 units stay exact where a Double could
    ''' add binary rounding.
    ''' </summary>
    Private PurchasedUnitsField As System.Decimal

    ''' <summary>
    ''' Int16 rather than the Byte used for CategoryNr, so a sub-category number may exceed 255
    ''' while the category number may not.
    ''' </summary>
    Private SubCategoryNrField As System.Int16

    ''' <summary>
    ''' Nullable(Of Byte): Nothing when no length is given, otherwise 0 through 255.
    ''' </summary>
    Private UPCPLULengthField As System.Nullable(Of System.Byte)

    '''<summary>
    '''  Data definition for attribute ARFD4_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ARFD4_ID", IsRequired:=False)> _
    Public Property ARFD4_ID() As System.Guid
        Get
            ' Returns the stored Guid with no lookup of a matching ARFD4.
            Return Me.ARFD4_IDField
        End Get
        Set(value As System.Guid)
            Me.ARFD4_IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute CategoryNr. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="CategoryNr", IsRequired:=False)> _
    Public Property CategoryNr() As System.Byte
        Get
            Return Me.CategoryNrField
        End Get
        Set(value As System.Byte)
            Me.CategoryNrField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute ClaimedAmt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ClaimedAmt", IsRequired:=False)> _
    Public Property ClaimedAmt() As System.Decimal
        Get
            Return Me.ClaimedAmtField
        End Get
        Set(value As System.Decimal)
            Me.ClaimedAmtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute DPI_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="DPI_ID", IsRequired:=False)> _
    Public Property DPI_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.DPI_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.DPI_IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute DP_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="DP_ID", IsRequired:=False)> _
    Public Property DP_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.DP_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.DP_IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ID", IsRequired:=False)> _
    Public Property ID() As System.Guid
        Get
            Return Me.IDField
        End Get
        Set(value As System.Guid)
            Me.IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute InsertDt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="InsertDt", IsRequired:=False)> _
    Public Property InsertDt() As System.DateTime
        Get
            Return Me.InsertDtField
        End Get
        Set(value As System.DateTime)
            Me.InsertDtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute InsertStfpID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="InsertStfpID", IsRequired:=False)> _
    Public Property InsertStfpID() As System.Guid
        Get
            Return Me.InsertStfpIDField
        End Get
        Set(value As System.Guid)
            Me.InsertStfpIDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute ItemDiscountAmt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ItemDiscountAmt", IsRequired:=False)> _
    Public Property ItemDiscountAmt() As System.Nullable(Of System.Decimal)
        Get
            Return Me.ItemDiscountAmtField
        End Get
        Set(value As System.Nullable(Of System.Decimal))
            ' A Decimal converts implicitly to Nullable(Of Decimal); assigning Nothing clears
            ' HasValue, after which GetValueOrDefault returns 0.
            Me.ItemDiscountAmtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute MRCCd. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="MRCCd", IsRequired:=False)> _
    Public Property MRCCd() As System.String
        Get
            Return Me.MRCCdField
        End Get
        Set(value As System.String)
            Me.MRCCdField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute OrigAddSeqNr. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="OrigAddSeqNr", IsRequired:=False)> _
    Public Property OrigAddSeqNr() As System.Int16
        Get
            Return Me.OrigAddSeqNrField
        End Get
        Set(value As System.Int16)
            ' Stored as given; nothing checks ordering or uniqueness of this number across items.
            Me.OrigAddSeqNrField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute PaidAmt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="PaidAmt", IsRequired:=False)> _
    Public Property PaidAmt() As System.Decimal
        Get
            Return Me.PaidAmtField
        End Get
        Set(value As System.Decimal)
            Me.PaidAmtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute PurchasedUnits. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="PurchasedUnits", IsRequired:=False)> _
    Public Property PurchasedUnits() As System.Decimal
        Get
            Return Me.PurchasedUnitsField
        End Get
        Set(value As System.Decimal)
            Me.PurchasedUnitsField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute SubCategoryNr. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="SubCategoryNr", IsRequired:=False)> _
    Public Property SubCategoryNr() As System.Int16
        Get
            Return Me.SubCategoryNrField
        End Get
        Set(value As System.Int16)
            Me.SubCategoryNrField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute UPCPLULength. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="UPCPLULength", IsRequired:=False)> _
    Public Property UPCPLULength() As System.Nullable(Of System.Byte)
        Get
            Return Me.UPCPLULengthField
        End Get
        Set(value As System.Nullable(Of System.Byte))
            ' Values are kept without checking them against the item's other fields.
            Me.UPCPLULengthField = value
        End Set
    End Property

End Class
