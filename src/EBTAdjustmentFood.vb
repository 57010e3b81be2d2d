' Carries one adjusted item's values as a data contract whose properties are optional DataMembers
' reading and writing private fields directly. For FirstUse and for LastUse it keeps three
' separately stored values, a DateTimeOffset, a second AsSaved DateTimeOffset and a DateTime, and
' no code here derives one from another or keeps them in step. EBTAdjustmentTransaction holds
' arrays of this type, while EBTA_ID is a Nullable Guid the class never checks against any parent.
Imports System.Runtime.Serialization

'''<summary>
'''  Data definition for object EBTAdjustmentFood
'''</summary>
<System.Diagnostics.DebuggerStepThrough(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"), _
 System.Runtime.Serialization.DataContractAttribute([Namespace]:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects", Name:="EBTAdjustmentFood")> _
Public Class EBTAdjustmentFood
    Inherits TALMEBEX.Services.Base.BusinessObjects.WICBusinessObject

    ''' <summary>
    ''' Nullable, so an item not tied to a transaction reads Nothing rather than Guid.Empty.
    ''' </summary>
    Private EBTA_IDField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Setting this leaves FirstUseDtAsSaved and FirstUseDtDate unchanged; each of the three is
    ''' assigned on its own, and after a change they can disagree.
    ''' </summary>
    Private FirstUseDtField As System.Nullable(Of System.DateTimeOffset)

    ''' <summary>
    ''' Same type as FirstUseDt but stored apart; the two stay equal only while callers assign both.
    ''' </summary>
    Private FirstUseDtAsSavedField As System.Nullable(Of System.DateTimeOffset)

    ''' <summary>
    ''' DateTime with no offset; taking .Date of a DateTimeOffset gives the calendar day at its own
    ''' offset, so 23:30 -05:00 and 04:30 +00:00 are one instant yet yield different days.
    ''' </summary>
    Private FirstUseDtDateField As System.Nullable(Of System.DateTime)

    Private IDField As System.Guid

    Private InsertDtField As System.DateTime

    Private InsertStfpIDField As System.Guid

    ''' <summary>
    ''' Same three-value arrangement as FirstUseDt; nothing checks that LastUseDt falls after
    ''' FirstUseDt.
    ''' </summary>
    Private LastUseDtField As System.Nullable(Of System.DateTimeOffset)

    Private LastUseDtAsSavedField As System.Nullable(Of System.DateTimeOffset)

    Private LastUseDtDateField As System.Nullable(Of System.DateTime)

    ''' <summary>
    ''' Nullable, so Nothing stays distinct from Guid.Empty.
    ''' </summary>
    Private PCon_IDField As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Nullable Decimal: Nothing means no quantity was given, which differs from 0, and fractional
    ''' values such as 2.5 stay exact.
    ''' </summary>
    Private QuantityField As System.Nullable(Of System.Decimal)

    '''<summary>
    '''  Data definition for attribute EBTA_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="EBTA_ID", IsRequired:=False)> _
    Public Property EBTA_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.EBTA_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.EBTA_IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute FirstUseDt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="FirstUseDt", IsRequired:=False)> _
    Public Property FirstUseDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.FirstUseDtField
        End Get
        Set(value As System.Nullable(Of System.DateTimeOffset))
            ' Only this field changes; the AsSaved and Date counterparts keep their earlier
            ' values.
            Me.FirstUseDtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute FirstUseDtAsSaved. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="FirstUseDtAsSaved", IsRequired:=False)> _
    Public Property FirstUseDtAsSaved() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.FirstUseDtAsSavedField
        End Get
        Set(value As System.Nullable(Of System.DateTimeOffset))
            Me.FirstUseDtAsSavedField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute FirstUseDtDate. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="FirstUseDtDate", IsRequired:=False)> _
    Public Property FirstUseDtDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me.FirstUseDtDateField
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            Me.FirstUseDtDateField = value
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
    '''  Data definition for attribute LastUseDt. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="LastUseDt", IsRequired:=False)> _
    Public Property LastUseDt() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.LastUseDtField
        End Get
        Set(value As System.Nullable(Of System.DateTimeOffset))
            ' Only this field changes; the AsSaved and Date counterparts keep their earlier
            ' values.
            Me.LastUseDtField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute LastUseDtAsSaved. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="LastUseDtAsSaved", IsRequired:=False)> _
    Public Property LastUseDtAsSaved() As System.Nullable(Of System.DateTimeOffset)
        Get
            Return Me.LastUseDtAsSavedField
        End Get
        Set(value As System.Nullable(Of System.DateTimeOffset))
            Me.LastUseDtAsSavedField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute LastUseDtDate. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="LastUseDtDate", IsRequired:=False)> _
    Public Property LastUseDtDate() As System.Nullable(Of System.DateTime)
        Get
            Return Me.LastUseDtDateField
        End Get
        Set(value As System.Nullable(Of System.DateTime))
            Me.LastUseDtDateField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute PCon_ID. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="PCon_ID", IsRequired:=False)> _
    Public Property PCon_ID() As System.Nullable(Of System.Guid)
        Get
            Return Me.PCon_IDField
        End Get
        Set(value As System.Nullable(Of System.Guid))
            Me.PCon_IDField = value
        End Set
    End Property

    '''<summary>
    '''  Data definition for attribute Quantity. 
    '''</summary>
    <System.Runtime.Serialization.DataMember(Name:="Quantity", IsRequired:=False)> _
    Public Property Quantity() As System.Nullable(Of System.Decimal)
        Get
            Return Me.QuantityField
        End Get
        Set(value As System.Nullable(Of System.Decimal))
            ' Assigning Nothing clears HasValue; GetValueOrDefault then returns 0.
            Me.QuantityField = value
        End Set
    End Property

End Class
