' Carries one record's values between service and client as a data contract: each public property
' is a DataMember that reads and writes its own private field with no logic in between. The
' serializer calls each getter when writing and each setter when reading. Because every member has
' IsRequired False, an element missing from a received message leaves its field at the type
' default. The record holds two arrays of ARFE2 items, and ARFE2 carries an ARFD4_ID Guid, but
' nothing in this class ties the two sides together. The class attribute makes the debugger step
' over these accessors.
Imports System.Runtime.Serialization

'''<summary>
'''  Data definition for object ARFD4
'''</summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="ARFD4")> _
Public Class ARFD4
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' Held apart from ARFE2ListField; no code here moves an item from one array to the other or
    ''' checks that an item sits in only one, so callers keep the two consistent.
    ''' </summary>
    Private ARFE2DeletedListField() As ARFE2

    ''' <summary>
    ''' Nothing until assigned or received, which is a different state from an empty array; a
    ''' message that leaves this element out leaves the field Nothing, so code looping over it must
    ''' handle Nothing.
    ''' </summary>
    Private ARFE2ListField() As ARFE2

    ''' <summary>
    ''' Plain Guid, not Nullable, so an unset value reads as Guid.Empty. No field here has an
    ''' initializer, and DataContractSerializer builds objects without running constructors, so a
    ''' default added by an initializer would not reach received objects.
    ''' </summary>
    Private ARF_IDField As System.Guid

    ''' <summary>
    ''' Decimal keeps base-10 amounts exact, so 0.1D + 0.2D gives exactly 0.3D, where Double
    ''' arithmetic would not.
    ''' </summary>
    Private ClaimedAmtField As System.Decimal

    ''' <summary>
    ''' No relation to ClaimedAmt or PaidAmt is enforced; for example ClaimedAmt 10.00, DiscountAmt
    ''' 2.00 and PaidAmt 9.00 are accepted together.
    ''' </summary>
    Private DiscountAmtField As System.Decimal

    ''' <summary>
    ''' Nullable, so no value (HasValue False) stays distinct from Guid.Empty; reading .Value while
    ''' it is Nothing throws InvalidOperationException, so callers check HasValue or use
    ''' GetValueOrDefault.
    ''' </summary>
    Private EBTCI_IDField As System.Nullable(Of System.Guid)

    Private EBTC_IDField As System.Nullable(Of System.Guid)

    Private FFVendorIDField As System.Int32

    Private IDField As System.Guid

    ''' <summary>
    ''' DateTime has a Kind but no offset, unlike the two DateTimeOffset fields here, so comparing
    ''' InsertDt with LocalTxnDtTime needs one side converted first.
    ''' </summary>
    Private InsertDtField As System.DateTime

    Private InsertStfpIDField As System.Guid

    ''' <summary>
    ''' DateTimeOffset equality compares instants, so 10:00 +02:00 equals 08:00 +00:00 even though
    ''' the local clock readings differ.
    ''' </summary>
    Private LocalTxnDtTimeField As System.DateTimeOffset

    ''' <summary>
    ''' Strings are stored as given: Nothing, an empty string and whitespace stay distinct, and no
    ''' trimming or length check happens here.
    ''' </summary>
    Private MRCCdField As System.String

    Private POSCCField As System.String

    Private PaidAmtField As System.Decimal

    Private RecSeqNrField As System.Int32

    Private StoreNameField As System.String

    Private TerminalField As System.String

    ''' <summary>
    ''' Nullable, so a missing trace number reads Nothing rather than 0.
    ''' </summary>
    Private TraceNrField As System.Nullable(Of System.Int32)

    ''' <summary>
    ''' Not Nullable: when absent from a message it stays at DateTimeOffset.MinValue rather than
    ''' Nothing.
    ''' </summary>
    Private TransmissionDtTimeField As System.DateTimeOffset

    '''<summary>
    '''  Data definition for attribute ARFE2DeletedList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ARFE2DeletedList", IsRequired:=False)> _
    Public Property ARFE2DeletedList() As ARFE2()
        Get
            ' Returns the stored array itself, so changing its elements changes this object's
            ' state.
            Return Me.ARFE2DeletedListField
        End Get
        Set(value As ARFE2())
            ' Stores the given reference, including Nothing; the deserializer calls this setter
            ' only when the element is present in the message.
            Me.ARFE2DeletedListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute ARFE2List. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ARFE2List", IsRequired:=False)> _
    Public Property ARFE2List() As ARFE2()
        Get
            Return Me.ARFE2ListField
        End Get
        Set(value As ARFE2())
            ' Assigning replaces the whole array; items held before are not merged in.
            Me.ARFE2ListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute ARF_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ARF_ID", IsRequired:=False)> _
    Public Property ARF_ID() As System.Guid
        Get
            Return Me.ARF_IDField
        End Get
        Set(value As System.Guid)
            ' Any Guid is accepted, including Guid.Empty; no lookup confirms it matches another
            ' record.
            Me.ARF_IDField = value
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
    '''  Data definition for attribute DiscountAmt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="DiscountAmt", IsRequired:=False)> _
    Public Property DiscountAmt() As System.Decimal
        Get
            Return Me.DiscountAmtField
        End Get
        Set(value As System.Decimal)
            Me.DiscountAmtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTCI_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTCI_ID", IsRequired:=False)> _
    Public Property EBTCI_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.EBTCI_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.EBTCI_IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTC_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTC_ID", IsRequired:=False)> _
    Public Property EBTC_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.EBTC_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.EBTC_IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute FFVendorID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="FFVendorID", IsRequired:=False)> _
    Public Property FFVendorID() As System.Int32
        Get
            Return Me.FFVendorIDField
        End Get
        Set(value As System.Int32)
            Me.FFVendorIDField = value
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
    '''  Data definition for attribute LocalTxnDtTime. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="LocalTxnDtTime", IsRequired:=False)> _
    Public Property LocalTxnDtTime() As System.DateTimeOffset
        Get
            Return Me.LocalTxnDtTimeField
        End Get
        Set(value As System.DateTimeOffset)
            Me.LocalTxnDtTimeField = value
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
    '''  Data definition for attribute POSCC. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="POSCC", IsRequired:=False)> _
    Public Property POSCC() As System.String
        Get
            Return Me.POSCCField
        End Get
        Set(value As System.String)
            Me.POSCCField = value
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
    '''  Data definition for attribute RecSeqNr. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="RecSeqNr", IsRequired:=False)> _
    Public Property RecSeqNr() As System.Int32
        Get
            Return Me.RecSeqNrField
        End Get
        Set(value As System.Int32)
            ' No check for duplicates or ordering, so two records may carry the same RecSeqNr.
            Me.RecSeqNrField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute StoreName. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="StoreName", IsRequired:=False)> _
    Public Property StoreName() As System.String
        Get
            Return Me.StoreNameField
        End Get
        Set(value As System.String)
            Me.StoreNameField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute Terminal. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="Terminal", IsRequired:=False)> _
    Public Property Terminal() As System.String
        Get
            Return Me.TerminalField
        End Get
        Set(value As System.String)
            Me.TerminalField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute TraceNr. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="TraceNr", IsRequired:=False)> _
    Public Property TraceNr() As System.Nullable(Of System.Int32)
        Get
            Return Me.TraceNrField
        End Get
        Set(value As System.Nullable(Of System.Int32))
            ' An Integer converts implicitly to Nullable(Of Integer) here; assigning Nothing
            ' clears HasValue.
            Me.TraceNrField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute TransmissionDtTime. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="TransmissionDtTime", IsRequired:=False)> _
    Public Property TransmissionDtTime() As System.DateTimeOffset
        Get
            Return Me.TransmissionDtTimeField
        End Get
        Set(value As System.DateTimeOffset)
            ' Because DataMember sits on the property rather than the field, any logic added to
            ' these accessors would also run during serialization and deserialization.
            Me.TransmissionDtTimeField = value
        End Set
    End Property

End Class
