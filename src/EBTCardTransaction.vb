' Carries one card transaction record as a data contract, with Nullable Guid links EBTC_ID, Cln_ID
' and LA_ID, type and reason codes, send details and audit fields. Every property is an optional
' DataMember reading and writing its private field, so the serializer's getter and setter calls
' are the only path data takes in and out. HotCardEffectiveDt and TransactionDt each come as three
' independently stored values, a DateTimeOffset, an AsSaved DateTimeOffset and a DateTime, which
' nothing here keeps in step. EBTCard holds arrays of this type.
Imports System.Runtime.Serialization

'''<summary>
'''  Data definition for object EBTCardTransaction
'''</summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="EBTCardTransaction")> _
Public Class EBTCardTransaction
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' Nullable, so no link reads Nothing rather than Guid.Empty; EBTC_ID and LA_ID behave the same
    ''' way.
    ''' </summary>
    Private Cln_IDField As System.Nullable(Of System.Guid)

    Private EBTC_IDField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Free text; no list of allowed codes is checked here, so any string, Nothing or empty, is
    ''' accepted.
    ''' </summary>
    Private EBTTransactionTypeCdField As System.String

    ''' <summary>
    ''' Assigning this leaves HotCardEffectiveDtAsSaved and HotCardEffectiveDtDate unchanged, so the
    ''' three can disagree after an update.
    ''' </summary>
    Private HotCardEffectiveDtField As System.Nullable(Of System.DateTimeOffset)

    ''' <summary>
    ''' Same type as HotCardEffectiveDt but stored apart; the two match only while callers assign
    ''' both.
    ''' </summary>
    Private HotCardEffectiveDtAsSavedField As System.Nullable(Of System.DateTimeOffset)

    ''' <summary>
    ''' DateTime without offset; taking .Date of a DateTimeOffset gives the day at its own offset,
    ''' so 23:30 -05:00 and 04:30 +00:00 name one instant yet yield different days.
    ''' </summary>
    Private HotCardEffectiveDtDateField As System.Nullable(Of System.DateTime)

    ''' <summary>
    ''' Independent of HotCardEffectiveDt: nothing requires a reason when an effective date is set,
    ''' or the other way round.
    ''' </summary>
    Private HotCardReasonCdField As System.String

    ''' <summary>
    ''' Not Nullable, so an unset ID reads Guid.Empty; DataContractSerializer builds objects without
    ''' constructors, so no default would be supplied on receipt.
    ''' </summary>
    Private IDField As System.Guid

    Private InsertDtField As System.DateTime

    Private InsertStfpIDField As System.Guid

    Private LA_IDField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Not updated automatically; changing other properties leaves ModifyDt and ModifyStfpID as
    ''' they were.
    ''' </summary>
    Private ModifyDtField As System.DateTime

    Private ModifyStfpIDField As System.Guid

    ''' <summary>
    ''' Nullable, so Nothing marks a record with no send time, separate from
    ''' DateTimeOffset.MinValue.
    ''' </summary>
    Private SendDtField As System.Nullable(Of System.DateTimeOffset)

    ''' <summary>
    ''' No check links this to SendDt; either can be set without the other.
    ''' </summary>
    Private SendFileNmField As System.String

    ''' <summary>
    ''' Same three-field layout as HotCardEffectiveDt, with TransactionDtAsSaved and
    ''' TransactionDtDate stored separately.
    ''' </summary>
    Private TransactionDtField As System.Nullable(Of System.DateTimeOffset)

    Private TransactionDtAsSavedField As System.Nullable(Of System.DateTimeOffset)

    ''' <summary>
    ''' Holds no offset, so two records with equal TransactionDt instants can still differ here if
    ''' their offsets place them on different days.
    ''' </summary>
    Private TransactionDtDateField As System.Nullable(Of System.DateTime)

    '''<summary>
    '''  Data definition for attribute Cln_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="Cln_ID", IsRequired:=False)> _
    Public Property Cln_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.Cln_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.Cln_IDField = value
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
            ' Any Guid or Nothing is accepted; no check ties it to the EBTCard whose array holds
            ' this record.
            Me.EBTC_IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTTransactionTypeCd. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTTransactionTypeCd", IsRequired:=False)> _
    Public Property EBTTransactionTypeCd() As System.String
        Get
            Return Me.EBTTransactionTypeCdField
        End Get
        Set(value As System.String)
            Me.EBTTransactionTypeCdField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute HotCardEffectiveDt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="HotCardEffectiveDt", IsRequired:=False)> _
    Public Property HotCardEffectiveDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.HotCardEffectiveDtField
        End Get
        Set(value As System.Nullable(Of System.DateTimeOffset))
            ' Only this field changes; the other two hot card date fields keep their values.
            Me.HotCardEffectiveDtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute HotCardEffectiveDtAsSaved. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="HotCardEffectiveDtAsSaved", IsRequired:=False)> _
    Public Property HotCardEffectiveDtAsSaved() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.HotCardEffectiveDtAsSavedField
        End Get
        Set(value As System.Nullable(Of System.DateTimeOffset))
            Me.HotCardEffectiveDtAsSavedField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute HotCardEffectiveDtDate. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="HotCardEffectiveDtDate", IsRequired:=False)> _
    Public Property HotCardEffectiveDtDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me.HotCardEffectiveDtDateField
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            Me.HotCardEffectiveDtDateField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute HotCardReasonCd. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="HotCardReasonCd", IsRequired:=False)> _
    Public Property HotCardReasonCd() As System.String
        Get
            Return Me.HotCardReasonCdField
        End Get
        Set(value As System.String)
            Me.HotCardReasonCdField = value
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
    '''  Data definition for attribute LA_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="LA_ID", IsRequired:=False)> _
    Public Property LA_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.LA_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.LA_IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute ModifyDt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ModifyDt", IsRequired:=False)> _
    Public Property ModifyDt() As System.DateTime
        Get
            Return Me.ModifyDtField
        End Get
        Set(value As System.DateTime)
            Me.ModifyDtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute ModifyStfpID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ModifyStfpID", IsRequired:=False)> _
    Public Property ModifyStfpID() As System.Guid
        Get
            Return Me.ModifyStfpIDField
        End Get
        Set(value As System.Guid)
            Me.ModifyStfpIDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute SendDt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="SendDt", IsRequired:=False)> _
    Public Property SendDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.SendDtField
        End Get
        Set(value As System.Nullable(Of System.DateTimeOffset))
            Me.SendDtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute SendFileNm. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="SendFileNm", IsRequired:=False)> _
    Public Property SendFileNm() As System.String
        Get
            Return Me.SendFileNmField
        End Get
        Set(value As System.String)
            Me.SendFileNmField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute TransactionDt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="TransactionDt", IsRequired:=False)> _
    Public Property TransactionDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.TransactionDtField
        End Get
        Set(value As System.Nullable(Of System.DateTimeOffset))
            ' Only this field changes; TransactionDtAsSaved and TransactionDtDate keep their
            ' earlier values.
            Me.TransactionDtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute TransactionDtAsSaved. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="TransactionDtAsSaved", IsRequired:=False)> _
    Public Property TransactionDtAsSaved() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.TransactionDtAsSavedField
        End Get
        Set(value As System.Nullable(Of System.DateTimeOffset))
            Me.TransactionDtAsSavedField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute TransactionDtDate. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="TransactionDtDate", IsRequired:=False)> _
    Public Property TransactionDtDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me.TransactionDtDateField
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            ' Assigning Nothing clears HasValue; a DateTime converts implicitly to Nullable(Of
            ' DateTime).
            Me.TransactionDtDateField = value
        End Set
    End Property

End Class
