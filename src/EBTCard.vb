' Carries one card and the records grouped under it as a data contract: alongside CardNr, audit
' fields and an optional IncF_ID, it holds five pairs of arrays, each a current list and a deleted
' list of ARFD4, EBTAdjustmentTransaction, EBTCardTransaction, EBTIssuance or EBTRemoteIssuance.
' Every property is an optional DataMember reading and writing its private field directly, so
' serializing a card walks every element of these arrays and their own nested arrays, such as
' ARFD4's ARFE2 items. Nothing here fills child EBTC_ID values from this card's ID.
Imports System.Runtime.Serialization

'''<summary>
'''  Data definition for object EBTCard
'''</summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="EBTCard")> _
Public Class EBTCard
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' Held apart from ARFD4ListField; this class keeps neither array in step with the other.
    ''' </summary>
    Private ARFD4DeletedListField() As ARFD4

    ''' <summary>
    ''' Each ARFD4 element can hold its own ARFE2 arrays, so a serialized card grows with both
    ''' levels of nesting.
    ''' </summary>
    Private ARFD4ListField() As ARFD4

    ''' <summary>
    ''' Decimal rather than String, so digits are exact up to 28 places but leading zeros are lost:
    ''' 00123 is stored as 123, and padding back to a fixed width falls to callers.
    ''' </summary>
    Private CardNrField As System.Decimal

    ''' <summary>
    ''' Pairs with EBTAdjustmentTransactionListField; both start as Nothing, not empty arrays.
    ''' </summary>
    Private EBTAdjustmentTransactionDeletedListField() As EBTAdjustmentTransaction

    Private EBTAdjustmentTransactionListField() As EBTAdjustmentTransaction

    ''' <summary>
    ''' Pairs with EBTCardTransactionListField; no code here checks that an element's EBTC_ID equals
    ''' this card's ID.
    ''' </summary>
    Private EBTCardTransactionDeletedListField() As EBTCardTransaction

    Private EBTCardTransactionListField() As EBTCardTransaction

    Private EBTIssuanceDeletedListField() As EBTIssuance

    Private EBTIssuanceListField() As EBTIssuance

    Private EBTRemoteIssuanceDeletedListField() As EBTRemoteIssuance

    Private EBTRemoteIssuanceListField() As EBTRemoteIssuance

    ''' <summary>
    ''' Child ARFD4, EBTAdjustmentTransaction and EBTCardTransaction records carry an EBTC_ID of
    ''' Nullable(Of Guid); no code here copies this ID into them.
    ''' </summary>
    Private IDField As System.Guid

    ''' <summary>
    ''' Nullable, so a card with no link reads Nothing rather than Guid.Empty.
    ''' </summary>
    Private IncF_IDField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' InsertDt and InsertStfpID stay as set; nothing here fills them when a card is created.
    ''' </summary>
    Private InsertDtField As System.DateTime

    Private InsertStfpIDField As System.Guid

    ''' <summary>
    ''' Not updated automatically: changing other properties leaves ModifyDt and ModifyStfpID as
    ''' they were.
    ''' </summary>
    Private ModifyDtField As System.DateTime

    Private ModifyStfpIDField As System.Guid

    '''<summary>
    '''  Data definition for attribute ARFD4DeletedList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ARFD4DeletedList", IsRequired:=False)> _
    Public Property ARFD4DeletedList() As ARFD4()
        Get
            Return Me.ARFD4DeletedListField
        End Get
        Set(value As ARFD4())
            Me.ARFD4DeletedListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute ARFD4List. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ARFD4List", IsRequired:=False)> _
    Public Property ARFD4List() As ARFD4()
        Get
            ' Returns the stored array itself, so changes to its elements change this card.
            Return Me.ARFD4ListField
        End Get
        Set(value As ARFD4())
            Me.ARFD4ListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute CardNr. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="CardNr", IsRequired:=False)> _
    Public Property CardNr() As System.Decimal
        Get
            Return Me.CardNrField
        End Get
        Set(value As System.Decimal)
            ' Any Decimal is accepted, including negative or fractional values such as 12.5.
            Me.CardNrField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTAdjustmentTransactionDeletedList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTAdjustmentTransactionDeletedList", IsRequired:=False)> _
    Public Property EBTAdjustmentTransactionDeletedList() As EBTAdjustmentTransaction()
        Get
            Return Me.EBTAdjustmentTransactionDeletedListField
        End Get
        Set(value As EBTAdjustmentTransaction())
            Me.EBTAdjustmentTransactionDeletedListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTAdjustmentTransactionList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTAdjustmentTransactionList", IsRequired:=False)> _
    Public Property EBTAdjustmentTransactionList() As EBTAdjustmentTransaction()
        Get
            Return Me.EBTAdjustmentTransactionListField
        End Get
        Set(value As EBTAdjustmentTransaction())
            Me.EBTAdjustmentTransactionListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTCardTransactionDeletedList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTCardTransactionDeletedList", IsRequired:=False)> _
    Public Property EBTCardTransactionDeletedList() As EBTCardTransaction()
        Get
            Return Me.EBTCardTransactionDeletedListField
        End Get
        Set(value As EBTCardTransaction())
            Me.EBTCardTransactionDeletedListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTCardTransactionList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTCardTransactionList", IsRequired:=False)> _
    Public Property EBTCardTransactionList() As EBTCardTransaction()
        Get
            Return Me.EBTCardTransactionListField
        End Get
        Set(value As EBTCardTransaction())
            ' Replaces the whole array; the previous elements are not merged or moved to
            ' EBTCardTransactionDeletedList.
            Me.EBTCardTransactionListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTIssuanceDeletedList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTIssuanceDeletedList", IsRequired:=False)> _
    Public Property EBTIssuanceDeletedList() As EBTIssuance()
        Get
            Return Me.EBTIssuanceDeletedListField
        End Get
        Set(value As EBTIssuance())
            Me.EBTIssuanceDeletedListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTIssuanceList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTIssuanceList", IsRequired:=False)> _
    Public Property EBTIssuanceList() As EBTIssuance()
        Get
            Return Me.EBTIssuanceListField
        End Get
        Set(value As EBTIssuance())
            Me.EBTIssuanceListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTRemoteIssuanceDeletedList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTRemoteIssuanceDeletedList", IsRequired:=False)> _
    Public Property EBTRemoteIssuanceDeletedList() As EBTRemoteIssuance()
        Get
            Return Me.EBTRemoteIssuanceDeletedListField
        End Get
        Set(value As EBTRemoteIssuance())
            Me.EBTRemoteIssuanceDeletedListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTRemoteIssuanceList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTRemoteIssuanceList", IsRequired:=False)> _
    Public Property EBTRemoteIssuanceList() As EBTRemoteIssuance()
        Get
            Return Me.EBTRemoteIssuanceListField
        End Get
        Set(value As EBTRemoteIssuance())
            Me.EBTRemoteIssuanceListField = value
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
            ' Assigning a new ID does not update EBTC_ID in the child arrays.
            Me.IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute IncF_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="IncF_ID", IsRequired:=False)> _
    Public Property IncF_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.IncF_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.IncF_IDField = value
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
            ' Stored as given, without comparing it to InsertStfpID.
            Me.ModifyStfpIDField = value
        End Set
    End Property

End Class
