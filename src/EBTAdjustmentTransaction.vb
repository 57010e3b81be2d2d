' Carries one adjustment transaction as a data contract, owning two arrays of EBTAdjustmentFood
' items alongside its own descriptive fields. Every property is an optional DataMember passing
' straight to a private field, so the serializer writes through the getters and reads through the
' setters, descending into each EBTAdjustmentFood element. Arrays are held by reference and
' returned as-is, so callers that change a returned array change this object. EBTCard keeps arrays
' of this type, and EBTC_ID here is a Nullable Guid that no code in the class checks against a
' card.
Imports System.Runtime.Serialization

'''<summary>
'''  Data definition for object EBTAdjustmentTransaction
'''</summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="EBTAdjustmentTransaction")> _
Public Class EBTAdjustmentTransaction
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' Held apart from EBTAdjustmentFoodListField; no code here moves items between the two or
    ''' stops one item appearing in both.
    ''' </summary>
    Private EBTAdjustmentFoodDeletedListField() As EBTAdjustmentFood

    ''' <summary>
    ''' Nothing until assigned or received, which is not the same as an empty array, so code looping
    ''' over it must handle Nothing.
    ''' </summary>
    Private EBTAdjustmentFoodListField() As EBTAdjustmentFood

    ''' <summary>
    ''' Nullable, so a transaction with no card link reads Nothing rather than Guid.Empty.
    ''' </summary>
    Private EBTC_IDField As System.Nullable(Of System.Guid)

    Private IDField As System.Guid

    ''' <summary>
    ''' A String, unlike the Guid InsertStfpID, so any text is accepted here, including Nothing and
    ''' empty.
    ''' </summary>
    Private InitiatingUserIDField As System.String

    Private InsertDtField As System.DateTime

    Private InsertStfpIDField As System.Guid

    ''' <summary>
    ''' Kept independently of ManAdjReasonCd; nothing ensures the text matches the code.
    ''' </summary>
    Private ManAdjReasonField As System.String

    Private ManAdjReasonCdField As System.String

    ''' <summary>
    ''' Holds XML as plain text: the serializer escapes characters such as &lt; and &amp; inside the
    ''' element on the wire, and the content is neither parsed nor checked here.
    ''' </summary>
    Private ReadCardContentsXMLField As System.String

    ''' <summary>
    ''' Nullable, so Nothing marks a transaction with no send time, separate from
    ''' DateTimeOffset.MinValue.
    ''' </summary>
    Private SendDtField As System.Nullable(Of System.DateTimeOffset)

    ''' <summary>
    ''' Stored as given; no check links it to SendDt, so a file name may be set while SendDt is
    ''' Nothing.
    ''' </summary>
    Private SendFileNmField As System.String

    Private TransTypeCdField As System.String

    ''' <summary>
    ''' Nullable DateTimeOffset, unlike the non-nullable DateTime InsertDt; comparing the two needs
    ''' a conversion since only this one carries an offset.
    ''' </summary>
    Private TransactionDtField As System.Nullable(Of System.DateTimeOffset)

    ''' <summary>
    ''' Int32 with no uniqueness check here; a missing element leaves 0.
    ''' </summary>
    Private UniqueNrField As System.Int32

    Private WorkstationIDField As System.String

    '''<summary>
    '''  Data definition for attribute EBTAdjustmentFoodDeletedList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTAdjustmentFoodDeletedList", IsRequired:=False)> _
    Public Property EBTAdjustmentFoodDeletedList() As EBTAdjustmentFood()
        Get
            Return Me.EBTAdjustmentFoodDeletedListField
        End Get
        Set(value As EBTAdjustmentFood())
            ' Replaces the reference; the previous array is neither merged nor cleared.
            Me.EBTAdjustmentFoodDeletedListField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute EBTAdjustmentFoodList. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTAdjustmentFoodList", IsRequired:=False)> _
    Public Property EBTAdjustmentFoodList() As EBTAdjustmentFood()
        Get
            Return Me.EBTAdjustmentFoodListField
        End Get
        Set(value As EBTAdjustmentFood())
            ' Stores the reference as given, including Nothing; the deserializer calls this only
            ' when the element is present.
            Me.EBTAdjustmentFoodListField = value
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
    '''  Data definition for attribute InitiatingUserID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="InitiatingUserID", IsRequired:=False)> _
    Public Property InitiatingUserID() As System.String
        Get
            Return Me.InitiatingUserIDField
        End Get
        Set(value As System.String)
            Me.InitiatingUserIDField = value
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
    '''  Data definition for attribute ManAdjReason. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ManAdjReason", IsRequired:=False)> _
    Public Property ManAdjReason() As System.String
        Get
            Return Me.ManAdjReasonField
        End Get
        Set(value As System.String)
            Me.ManAdjReasonField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute ManAdjReasonCd. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ManAdjReasonCd", IsRequired:=False)> _
    Public Property ManAdjReasonCd() As System.String
        Get
            Return Me.ManAdjReasonCdField
        End Get
        Set(value As System.String)
            Me.ManAdjReasonCdField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute ReadCardContentsXML. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="ReadCardContentsXML", IsRequired:=False)> _
    Public Property ReadCardContentsXML() As System.String
        Get
            Return Me.ReadCardContentsXMLField
        End Get
        Set(value As System.String)
            Me.ReadCardContentsXMLField = value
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
    '''  Data definition for attribute TransTypeCd. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="TransTypeCd", IsRequired:=False)> _
    Public Property TransTypeCd() As System.String
        Get
            Return Me.TransTypeCdField
        End Get
        Set(value As System.String)
            Me.TransTypeCdField = value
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
            Me.TransactionDtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute UniqueNr. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="UniqueNr", IsRequired:=False)> _
    Public Property UniqueNr() As System.Int32
        Get
            Return Me.UniqueNrField
        End Get
        Set(value As System.Int32)
            Me.UniqueNrField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute WorkstationID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="WorkstationID", IsRequired:=False)> _
    Public Property WorkstationID() As System.String
        Get
            Return Me.WorkstationIDField
        End Get
        Set(value As System.String)
            ' Stored as given, with no length or format check.
            Me.WorkstationIDField = value
        End Set
    End Property

End Class
