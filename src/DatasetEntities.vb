' Declares the data contracts that carry clinic search rows and grouped entity sets across a WCF
' service boundary through DataContractSerializer, with no behaviour beyond storing values. The
' two search types inherit WICBusinessObject and expose auto-properties, mostly nullable, so a
' missing value can be told apart from zero or False. Each type under Flat Entities pairs a list
' array with a DeletedList array for each item type it carries, plus session, message and flag
' members. Every accessor reads or writes one backing field, and setters store the given array
' reference without copying it. The flat types implement IExtensibleDataObject so unknown incoming
' members survive a round trip.
Imports System.Runtime.Serialization
Imports TALMEBEX.Services.Base.BusinessObjects
Imports TALMEBEX.Services.Base

''' <summary>
''' The DataContract Name and Namespace, not the VB class name, set the wire identity, so renaming
''' the class is harmless but editing either attribute value stops peers from matching this
''' contract. None of the DataMember attributes sets Order, so the serializer writes the members
''' declared here sorted by name rather than in source order. DebuggerStepThrough makes the debugger
''' step over these accessors.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
DataContract(Name:="WaitingListSearch", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class WaitingListSearch : Inherits WICBusinessObject

    <DataMember()>
    Public Property BFam_InvestigatorCd As String

    <DataMember()>
    Public Property BfamId As System.Nullable(Of System.Guid)

    ''' <summary>
    ''' Nullable(Of Boolean) gives three states, True, False and Nothing, and Nothing is sent as a
    ''' nil element instead of being folded into False.
    ''' </summary>
    <DataMember()>
    Public Property DeceasedIn As System.Nullable(Of Boolean)

    <DataMember()>
    Public Property EffectiveDt As System.Nullable(Of DateTimeOffset)

    <DataMember()>
    Public Property EndDate As System.Nullable(Of DateTimeOffset)

    ''' <summary>
    ''' These identifiers are Nullable(Of Integer) here, while InvestigatorFamilySearch declares its
    ''' FFLocalAgencyID as Nullable(Of Short), so copying a value from this type to that one needs a
    ''' narrowing conversion.
    ''' </summary>
    <DataMember()>
    Public Property FFFamilyID As System.Nullable(Of Integer)

    <DataMember()>
    Public Property FFLocalAgencyID As System.Nullable(Of Integer)

    <DataMember()>
    Public Property FFclinicId As System.Nullable(Of Integer)

    <DataMember()>
    Public Property FFmemberID As System.Nullable(Of Integer)

    <DataMember()>
    Public Property Firstname As String

    <DataMember()>
    Public Property Lastname As String

    <DataMember()>
    Public Property Lastnamesuffix As String

    <DataMember()>
    Public Property Middlename As String

    <DataMember()>
    Public Property OverageIn As System.Nullable(Of Boolean)

    <DataMember()>
    Public Property PartID As System.Nullable(Of System.Guid)

    <DataMember()>
    Public Property Participanttypecd As String

    <DataMember()>
    Public Property Priority As System.Nullable(Of Integer)

    ''' <summary>
    ''' ResultCount is a plain data member and nothing in this class computes or checks it against
    ''' any list length.
    ''' </summary>
    <DataMember()>
    Public Property ResultCount As System.Nullable(Of Integer)

    <DataMember()>
    Public Property VOC As String

End Class

''' <summary>
''' Shaped like WaitingListSearch but with different member types in places, so values cannot be
''' copied between the two by matching names alone. Mixed casing such as FFFamilyId here against
''' FFFamilyID there matters, because member names are case sensitive on the wire.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
DataContract(Name:="InvestigatorFamilySearch", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class InvestigatorFamilySearch : Inherits WICBusinessObject

    ''' <summary>
    ''' BFamID and FFFamilyId are not nullable, so they are always serialized, and an instance that
    ''' never assigns them sends the type's default value rather than a nil.
    ''' </summary>
    <DataMember()>
    Public Property BFamID As System.Guid

    <DataMember()>
    Public Property BirthDt As System.Nullable(Of Date)

    <DataMember()>
    Public Property Category As String

    <DataMember()>
    Public Property DeceasedIn As System.Nullable(Of Boolean)

    <DataMember()>
    Public Property DoNotCallIn As System.Nullable(Of Boolean)

    <DataMember()>
    Public Property FFClinicID As System.Nullable(Of Integer)

    <DataMember()>
    Public Property FFFamilyId As Integer

    ''' <summary>
    ''' Short holds only -32768 to 32767, so moving an Integer agency id of 40000 into this property
    ''' with CShort raises an OverflowException, while 300 converts cleanly.
    ''' </summary>
    <DataMember()>
    Public Property FFLocalAgencyID As System.Nullable(Of Short)

    <DataMember()>
    Public Property FFmemberID As System.Nullable(Of Integer)

    <DataMember()>
    Public Property FMemID As System.Nullable(Of System.Guid)

    <DataMember()>
    Public Property FirstName As String

    ''' <summary>
    ''' Phone parts and ZipCode are strings, which keeps leading zeros: a zip of "02134" stays as
    ''' written, whereas an Integer member would turn it into 2134.
    ''' </summary>
    <DataMember()>
    Public Property HomePhoneAreaCd As String

    <DataMember()>
    Public Property HomePhonenr As String

    <DataMember()>
    Public Property InvestigatorCd As String

    <DataMember()>
    Public Property LastName As String

    <DataMember()>
    Public Property LastNameSuffix As String

    <DataMember()>
    Public Property MiddleName As String

    <DataMember()>
    Public Property OverageIn As System.Nullable(Of Boolean)

    <DataMember()>
    Public Property PartID As System.Nullable(Of System.Guid)

    <DataMember()>
    Public Property ResultCount As System.Nullable(Of Integer)

    <DataMember()>
    Public Property WICStatusCd As String

    <DataMember()>
    Public Property ZipCode As String

End Class

#Region "Flat Entities"
''' <summary>
''' Carries one family's set of related records as paired arrays, where each item type has a List
''' and a DeletedList that travel separately, together with the session, family and Stfp keys. The
''' class neither merges nor checks the paired arrays, so keeping an item out of both, or in both,
''' is up to the code that fills them.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
DataContract(Name:="BenefitFamilyDatasetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class BenefitFamilyDatasetEntity : Implements System.Runtime.Serialization.IExtensibleDataObject

    ''' <summary>
    ''' Backing store for ExtensionData. It has no DataMember attribute, so it is never written as a
    ''' member of its own.
    ''' </summary>
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    ''' <summary>
    ''' Each array field stays Nothing until assigned. Nothing is serialized as a nil element and a
    ''' zero-length array as an empty one, so receivers can tell the two apart.
    ''' </summary>
    Private AppointmentDeletedListField As Appointment()

    Private AppointmentListField As Appointment()

    Private BenefitFamilyDeletedListField As BenefitFamily()

    Private BenefitFamilyListField As BenefitFamily()

    Private CertificationSnapshotDeletedListField As CertificationSnapshot()

    Private CertificationSnapshotListField As CertificationSnapshot()

    ''' <summary>
    ''' DataContractSerializer does not run constructors and leaves non-required members that are
    ''' missing from the input at their type default, so Disconnected reads False when the sender
    ''' omitted it.
    ''' </summary>
    Private DisconnectedField As Boolean

    ''' <summary>
    ''' FFMemberIds is a single String rather than an array, so how several ids are packed into it
    ''' is decided by whoever sets it, and nothing in this class splits or validates it.
    ''' </summary>
    Private FFMemberIdsField As String

    Private FIFoodItemDeletedListField As FIFoodItem()

    Private FIFoodItemListField As FIFoodItem()

    ''' <summary>
    ''' FamilyId, SessionID and StfpId are non-nullable Guid values, so they are always emitted and
    ''' cannot signal absence with a nil.
    ''' </summary>
    Private FamilyIdField As System.Guid

    Private SFIFoodItemDeletedListField As SFIFoodItem()

    Private SFIFoodItemListField As SFIFoodItem()

    ''' <summary>
    ''' Putting the parentheses on the field name declares the same String array type as writing As
    ''' String().
    ''' </summary>
    Private ServiceMessagesField() As String

    Private SessionIDField As System.Guid

    Private StateFIDeletedListField As StateFI()

    Private StateFIListField As StateFI()

    Private StateRxDeletedListField As StateRx()

    Private StateRxListField As StateRx()

    Private StfpIdField As System.Guid

    ''' <summary>
    ''' Version is carried as an opaque string, and nothing here compares or increments it.
    ''' </summary>
    Private VersionField As String

    ''' <summary>
    ''' Every property in this class follows the same pattern: the serializer calls the getter when
    ''' writing and the setter when reading, and the element name is taken from the property name.
    ''' Renaming a property therefore changes the wire format, while renaming its backing field does
    ''' not.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AppointmentDeletedList() As Appointment()
        Get
            Return Me.AppointmentDeletedListField
        End Get
        Set
            Me.AppointmentDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property AppointmentList() As Appointment()
        Get
            Return Me.AppointmentListField
        End Get
        Set
            Me.AppointmentListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property BenefitFamilyDeletedList() As BenefitFamily()
        Get
            Return Me.BenefitFamilyDeletedListField
        End Get
        Set
            Me.BenefitFamilyDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property BenefitFamilyList() As BenefitFamily()
        Get
            Return Me.BenefitFamilyListField
        End Get
        Set
            Me.BenefitFamilyListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CertificationSnapshotDeletedList() As CertificationSnapshot()
        Get
            Return Me.CertificationSnapshotDeletedListField
        End Get
        Set
            Me.CertificationSnapshotDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property CertificationSnapshotList() As CertificationSnapshot()
        Get
            Return Me.CertificationSnapshotListField
        End Get
        Set
            Me.CertificationSnapshotListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Disconnected() As Boolean
        Get
            Return Me.DisconnectedField
        End Get
        Set
            Me.DisconnectedField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FFMemberIds() As String
        Get
            Return Me.FFMemberIdsField
        End Get
        Set
            Me.FFMemberIdsField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FIFoodItemDeletedList() As FIFoodItem()
        Get
            Return Me.FIFoodItemDeletedListField
        End Get
        Set
            Me.FIFoodItemDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FIFoodItemList() As FIFoodItem()
        Get
            Return Me.FIFoodItemListField
        End Get
        Set
            Me.FIFoodItemListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property FamilyId() As System.Guid
        Get
            Return Me.FamilyIdField
        End Get
        Set
            Me.FamilyIdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SFIFoodItemDeletedList() As SFIFoodItem()
        Get
            Return Me.SFIFoodItemDeletedListField
        End Get
        Set
            Me.SFIFoodItemDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SFIFoodItemList() As SFIFoodItem()
        Get
            Return Me.SFIFoodItemListField
        End Get
        Set
            Me.SFIFoodItemListField = value
        End Set
    End Property

    ''' <summary>
    ''' ServiceMessages is stored by reference, so a caller that edits the array after assigning it
    ''' changes what is serialized later.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ServiceMessages() As String()
        Get
            Return Me.ServiceMessagesField
        End Get
        Set
            Me.ServiceMessagesField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SessionID() As System.Guid
        Get
            Return Me.SessionIDField
        End Get
        Set
            Me.SessionIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StateFIDeletedList() As StateFI()
        Get
            Return Me.StateFIDeletedListField
        End Get
        Set
            Me.StateFIDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StateFIList() As StateFI()
        Get
            Return Me.StateFIListField
        End Get
        Set
            Me.StateFIListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StateRxDeletedList() As StateRx()
        Get
            Return Me.StateRxDeletedListField
        End Get
        Set
            Me.StateRxDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StateRxList() As StateRx()
        Get
            Return Me.StateRxListField
        End Get
        Set
            Me.StateRxListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StfpId() As System.Guid
        Get
            Return Me.StfpIdField
        End Get
        Set
            Me.StfpIdField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Version() As String
        Get
            Return Me.VersionField
        End Get
        Set
            Me.VersionField = value
        End Set
    End Property

    ''' <summary>
    ''' IExtensibleDataObject lets the serializer park members it does not recognise in this object
    ''' and write them back out on reserialization. Replacing or clearing it before sending discards
    ''' those members.
    ''' </summary>
    Public Property ExtensionData As Runtime.Serialization.ExtensionDataObject Implements Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property
End Class

''' <summary>
''' Holds the roster family rows as a List and DeletedList pair, plus a session key and an exception
''' member, and has the same extension-data round-trip support as the other flat types.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
DataContract(Name:="FamilyRosterDatasetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class FamilyRosterDatasetEntity : Implements System.Runtime.Serialization.IExtensibleDataObject
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    Private ClinicRosterFamilyDeletedListField As ClinicRosterFamily()
    Private ClinicRosterFamilyListField As ClinicRosterFamily()
    ''' <summary>
    ''' EntityException is typed as System.Exception and is a data member, so any subclass assigned
    ''' to it must be a type the serializer knows on both ends, otherwise serialization fails with a
    ''' SerializationException.
    ''' </summary>
    Private EntityExceptionField As System.Exception
    Private SessionIDField As System.Guid

    ''' <summary>
    ''' The deleted and current arrays are independent references, and assigning one leaves the
    ''' other untouched.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ClinicRosterFamilyDeletedList() As ClinicRosterFamily()
        Get
            Return Me.ClinicRosterFamilyDeletedListField
        End Get
        Set
            Me.ClinicRosterFamilyDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ClinicRosterFamilyList() As ClinicRosterFamily()
        Get
            Return Me.ClinicRosterFamilyListField
        End Get
        Set
            Me.ClinicRosterFamilyListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EntityException() As System.Exception
        Get
            Return Me.EntityExceptionField
        End Get
        Set
            Me.EntityExceptionField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SessionID() As System.Guid
        Get
            Return Me.SessionIDField
        End Get
        Set
            Me.SessionIDField = value
        End Set
    End Property

    Public Property ExtensionData As Runtime.Serialization.ExtensionDataObject Implements Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property
End Class

''' <summary>
''' Mirrors FamilyRosterDatasetEntity member for member, with roster member rows in place of roster
''' family rows, so a change to one contract shape usually has to be repeated here.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
DataContract(Name:="MemberRosterDatasetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class MemberRosterDatasetEntity : Implements System.Runtime.Serialization.IExtensibleDataObject
    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
    Private ClinicRosterMemberDeletedListField As ClinicRosterMember()
    Private ClinicRosterMemberListField As ClinicRosterMember()
    Private EntityExceptionField As System.Exception
    Private SessionIDField As System.Guid

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ClinicRosterMemberDeletedList() As ClinicRosterMember()
        Get
            Return Me.ClinicRosterMemberDeletedListField
        End Get
        Set
            Me.ClinicRosterMemberDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ClinicRosterMemberList() As ClinicRosterMember()
        Get
            Return Me.ClinicRosterMemberListField
        End Get
        Set
            Me.ClinicRosterMemberListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property EntityException() As System.Exception
        Get
            Return Me.EntityExceptionField
        End Get
        Set
            Me.EntityExceptionField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SessionID() As System.Guid
        Get
            Return Me.SessionIDField
        End Get
        Set
            Me.SessionIDField = value
        End Set
    End Property

    Public Property ExtensionData As Runtime.Serialization.ExtensionDataObject Implements Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property
End Class

''' <summary>
''' Carries only the certification snapshot pair with the shared Disconnected, ServiceMessages,
''' SessionID and Version members. It is a subset of BenefitFamilyDatasetEntity, though as a
''' separate contract name it is not interchangeable with it on the wire.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
DataContract(Name:="CertificationSnapshotDataSetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class CertificationSnapshotDataSetEntity : Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private CertificationSnapshotDeletedListField As CertificationSnapshot()

    Private CertificationSnapshotListField As CertificationSnapshot()

    Private DisconnectedField As Boolean

    Private ServiceMessagesField() As String

    Private SessionIDField As System.Guid

    Private VersionField As String

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CertificationSnapshotDeletedList() As CertificationSnapshot()
        Get
            Return Me.CertificationSnapshotDeletedListField
        End Get
        Set
            Me.CertificationSnapshotDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property CertificationSnapshotList() As CertificationSnapshot()
        Get
            Return Me.CertificationSnapshotListField
        End Get
        Set
            Me.CertificationSnapshotListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Disconnected() As Boolean
        Get
            Return Me.DisconnectedField
        End Get
        Set
            Me.DisconnectedField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ServiceMessages() As String()
        Get
            Return Me.ServiceMessagesField
        End Get
        Set
            Me.ServiceMessagesField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SessionID() As System.Guid
        Get
            Return Me.SessionIDField
        End Get
        Set
            Me.SessionIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Version() As String
        Get
            Return Me.VersionField
        End Get
        Set
            Me.VersionField = value
        End Set
    End Property

    Public Property ExtensionData As Runtime.Serialization.ExtensionDataObject Implements Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property
End Class
''' <summary>
''' Same container pattern for statewide list rows, but written with explicit setter parameters and
''' Dim fields rather than the underscore-continued form used elsewhere, which produces an identical
''' contract.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
DataContract(Name:="StatewideListDataSetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class StatewideListDataSetEntity : Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    ''' <summary>
    ''' Dim on a class-level field means Private, so these backing fields are hidden the same way as
    ''' the Private ones in the other classes.
    ''' </summary>
    Dim DisconnectedField As Boolean

    Dim ServiceMessagesField() As String

    Dim SessionIDField As System.Guid

    Dim StatewideListDeletedListField() As StatewideList

    Dim StatewideListListField() As StatewideList

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property Disconnected As Boolean
        Get
            Return Me.DisconnectedField
        End Get
        Set(value As Boolean)
            Me.DisconnectedField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property ServiceMessages As String()
        Get
            Return Me.ServiceMessagesField
        End Get
        Set(value As String())
            Me.ServiceMessagesField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property SessionID As System.Guid
        Get
            Return Me.SessionIDField
        End Get
        Set(value As System.Guid)
            Me.SessionIDField = value
        End Set
    End Property

    ''' <summary>
    ''' The setter parameter written as value() As StatewideList is the same array type as the
    ''' property's declared StatewideList(), so assignments need no conversion.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StatewideListDeletedList As StatewideList()
        Get
            Return Me.StatewideListDeletedListField
        End Get
        Set(value() As StatewideList)
            Me.StatewideListDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()>
    Public Property StatewideListList As StatewideList()
        Get
            Return Me.StatewideListListField
        End Get
        Set(value() As StatewideList)
            Me.StatewideListListField = value
        End Set
    End Property

    Public Property ExtensionData As Runtime.Serialization.ExtensionDataObject Implements Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property

End Class
''' <summary>
''' Same container pattern for EBT card rows, a List and DeletedList pair with the shared
''' Disconnected, ServiceMessages, SessionID and Version members, and nothing here reconciles the
''' two arrays.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
DataContract(Name:="EBTCardDataSetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class EBTCardDataSetEntity : Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private DisconnectedField As Boolean

    Private EBTCardDeletedListField As EBTCard()

    Private EBTCardListField As EBTCard()

    Private ServiceMessagesField() As String

    Private SessionIDField As System.Guid

    Private VersionField As String

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Disconnected() As Boolean
        Get
            Return Me.DisconnectedField
        End Get
        Set
            Me.DisconnectedField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EBTCardDeletedList() As EBTCard()
        Get
            Return Me.EBTCardDeletedListField
        End Get
        Set
            Me.EBTCardDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property EBTCardList() As EBTCard()
        Get
            Return Me.EBTCardListField
        End Get
        Set
            Me.EBTCardListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ServiceMessages() As String()
        Get
            Return Me.ServiceMessagesField
        End Get
        Set
            Me.ServiceMessagesField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SessionID() As System.Guid
        Get
            Return Me.SessionIDField
        End Get
        Set
            Me.SessionIDField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Version() As String
        Get
            Return Me.VersionField
        End Get
        Set
            Me.VersionField = value
        End Set
    End Property

    Public Property ExtensionData As Runtime.Serialization.ExtensionDataObject Implements Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property
End Class

''' <summary>
''' Carries two List and DeletedList pairs, FI and ProductContainer, and unlike the other flat types
''' has no ServiceMessages or Version member, so code that reads those members generically across
''' the entity types finds none here.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(),
System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),
DataContract(Name:="ManualFIDataSetEntity", Namespace:="http://schemas.datacontract.org/2004/07/TALMEBEX.Services.ClinicServices.BusinessObjects")>
Public Class ManualFIDataSetEntity : Implements System.Runtime.Serialization.IExtensibleDataObject

    Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject

    Private DisconnectedField As Boolean

    Private FIDeletedListField As FI()

    Private FIListField As FI()

    Private ProductContainerDeletedListField As ProductContainer()

    Private ProductContainerListField As ProductContainer()

    Private SessionIDField As System.Guid

    ''' <summary>
    ''' Disconnected and SessionID are value types and are always serialized, while the four arrays
    ''' may be sent as nil when left unassigned.
    ''' </summary>
    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property Disconnected() As Boolean
        Get
            Return Me.DisconnectedField
        End Get
        Set
            Me.DisconnectedField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FIDeletedList() As FI()
        Get
            Return Me.FIDeletedListField
        End Get
        Set
            Me.FIDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property FIList() As FI()
        Get
            Return Me.FIListField
        End Get
        Set
            Me.FIListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ProductContainerDeletedList() As ProductContainer()
        Get
            Return Me.ProductContainerDeletedListField
        End Get
        Set
            Me.ProductContainerDeletedListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property ProductContainerList() As ProductContainer()
        Get
            Return Me.ProductContainerListField
        End Get
        Set
            Me.ProductContainerListField = value
        End Set
    End Property

    <System.Runtime.Serialization.DataMemberAttribute()> _
    Public Property SessionID() As System.Guid
        Get
            Return Me.SessionIDField
        End Get
        Set
            Me.SessionIDField = value
        End Set
    End Property

    ''' <summary>
    ''' Round-trips unknown members like the other flat types do, and this matters more here because
    ''' the contract is smaller, so newer senders are more likely to include members this class does
    ''' not declare.
    ''' </summary>
    Public Property ExtensionData As Runtime.Serialization.ExtensionDataObject Implements Runtime.Serialization.IExtensibleDataObject.ExtensionData
        Get
            Return Me.extensionDataField
        End Get
        Set(Value As Runtime.Serialization.ExtensionDataObject)
            Me.extensionDataField = Value
        End Set
    End Property
End Class
#End Region
