' Defines the XML message classes for a parcel life-cycle lookup. A request carries a version,
' language, two credential objects and a parcel number. A response carries an acknowledgement
' flag, a timestamp, system information text, an error list and a TrackingResult. TrackingResult
' nests one ShipmentInfo, an array of StatusInfo steps and contact items; each step is built from
' ContentLine and ContentItem pieces plus a StatusInfoStatus stage, and ShipmentInfo extends
' StatusInfo. Every class is a property bag for XmlSerializer whose setters store the value and
' then raise PropertyChanged through that class's RaisePropertyChanged, so deserialized objects
' can be data-bound directly.
Option Strict On
Option Explicit On


Namespace DPDCloudService
    
    ''' <summary>
    ''' Response envelope for one parcel query: Ack and ErrorDataList report the outcome, and
    ''' ParcelLifeCycleData holds the tracking payload. The Order values 0 to 6 fix the sequence of
    ''' child elements XmlSerializer writes, so a new member should take the next free number
    ''' instead of reusing one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class getParcelLifeCycleResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Value-type fields have no null state, so an unset Version is still written, as 0,
        ''' instead of being omitted.
        ''' </summary>
        Private versionField As Integer
        
        Private languageField As String
        
        ''' <summary>
        ''' Left False when the element is absent during deserialization, which reads the same as an
        ''' explicit negative acknowledgement.
        ''' </summary>
        Private ackField As Boolean
        
        ''' <summary>
        ''' Defaults to Date.MinValue when the element is missing, so a check for an unset timestamp
        ''' must compare against that value, not Nothing.
        ''' </summary>
        Private timeStampField As Date
        
        ''' <summary>
        ''' Stays Nothing when the element is absent from the XML, so consumers need a null check
        ''' before reading shipmentInfo or statusInfo through it.
        ''' </summary>
        Private parcelLifeCycleDataField As TrackingResult
        
        Private systemInformationField As String
        
        ''' <summary>
        ''' Nothing when the wrapper element is missing; a present but empty wrapper deserializes to
        ''' a zero-length array instead.
        ''' </summary>
        Private errorDataListField() As ErrorDataType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
                ' Stores first and raises second, so a handler that reads Version back sees the
                ' new value; there is no equality test, so assigning the same value still fires
                ' the event.
                Me.versionField = value
                Me.RaisePropertyChanged("Version")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Language() As String
            Get
                Return Me.languageField
            End Get
            Set
                Me.languageField = value
                Me.RaisePropertyChanged("Language")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Ack() As Boolean
            Get
                Return Me.ackField
            End Get
            Set
                Me.ackField = value
                Me.RaisePropertyChanged("Ack")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property TimeStamp() As Date
            Get
                Return Me.timeStampField
            End Get
            Set
                Me.timeStampField = value
                Me.RaisePropertyChanged("TimeStamp")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ParcelLifeCycleData() As TrackingResult
            Get
                ' Returns the stored reference itself, so changes made to the returned
                ' TrackingResult show up in this response and raise only that object's own
                ' PropertyChanged, not this one's.
                Return Me.parcelLifeCycleDataField
            End Get
            Set
                Me.parcelLifeCycleDataField = value
                Me.RaisePropertyChanged("ParcelLifeCycleData")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property SystemInformation() As String
            Get
                Return Me.systemInformationField
            End Get
            Set
                Me.systemInformationField = value
                Me.RaisePropertyChanged("SystemInformation")
            End Set
        End Property
        
        ''' <summary>
        ''' XmlArrayAttribute nests all items inside one ErrorDataList wrapper element, unlike the
        ''' array properties of StatusInfo and TrackingResult, which repeat their element with no
        ''' wrapper.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6)>  _
        Public Property ErrorDataList() As ErrorDataType()
            Get
                Return Me.errorDataListField
            End Get
            Set
                Me.errorDataListField = value
                ' Replacing the whole array raises the event, but writing into an element of the
                ' existing array does not, because arrays do not notify.
                Me.RaisePropertyChanged("ErrorDataList")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with the hidden field PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so subclasses can raise the event from their own setters; every setter in this
        ''' class passes its own property name as text.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate into a local first, so a handler removed on another thread
            ' between the null test and the call cannot leave the invocation running against
            ' Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the method returns without doing
            ' anything, so setting properties during deserialization has no side effects.
            If (Not (propertyChanged) Is Nothing) Then
                ' The name string must match the property name exactly, including case, or
                ' bindings listening for that property will not refresh.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Request sent for one parcel: Order 0 to 4 puts the version and language first, then the two
    ''' credential objects, then the parcel number, and the XML is written in that sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class getParcelLifeCycleRequestType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private versionField As Integer
        
        Private languageField As String
        
        ''' <summary>
        ''' A reference left as Nothing is omitted from the serialized XML entirely, not written as
        ''' an empty element.
        ''' </summary>
        Private partnerCredentialsField As PartnerCredentialType
        
        Private userCredentialsField As UserCredentialType
        
        ''' <summary>
        ''' Sent as text exactly as assigned; this class does no trimming, padding or format check,
        ''' so any normalizing must happen before the property is set.
        ''' </summary>
        Private parcelNoField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
                ' Same store-then-notify order as the response class, so a listener can rebuild
                ' the request immediately after any single property changes.
                Me.versionField = value
                Me.RaisePropertyChanged("Version")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Language() As String
            Get
                Return Me.languageField
            End Get
            Set
                Me.languageField = value
                Me.RaisePropertyChanged("Language")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property PartnerCredentials() As PartnerCredentialType
            Get
                Return Me.partnerCredentialsField
            End Get
            Set
                Me.partnerCredentialsField = value
                Me.RaisePropertyChanged("PartnerCredentials")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property UserCredentials() As UserCredentialType
            Get
                Return Me.userCredentialsField
            End Get
            Set
                Me.userCredentialsField = value
                Me.RaisePropertyChanged("UserCredentials")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ParcelNo() As String
            Get
                Return Me.parcelNoField
            End Get
            Set
                Me.parcelNoField = value
                Me.RaisePropertyChanged("ParcelNo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One line of display text with two formatting flags. It lives in the life-cycle types
    ''' namespace, not the envelope namespace used by the request and response, so both namespaces
    ''' appear in one message.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dpd.com/common/service/types/ParcelLifeCycleService/2.0")>  _
    Public Class ContentLine
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private contentField As String
        
        ''' <summary>
        ''' Defaults to False when the element is absent, so plain text is the fallback rendering.
        ''' </summary>
        Private boldField As Boolean
        
        Private paragraphField As Boolean
        
        ''' <summary>
        ''' Unqualified form writes the child element without a namespace, even though the
        ''' ContentLine type itself is namespaced; changing the form would break matching against
        ''' incoming XML.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property content() As String
            Get
                Return Me.contentField
            End Get
            Set
                Me.contentField = value
                ' The lowercase name matches the lowercase property, which keeps the element name
                ' and the notification name the same string.
                Me.RaisePropertyChanged("content")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property bold() As Boolean
            Get
                Return Me.boldField
            End Get
            Set
                Me.boldField = value
                Me.RaisePropertyChanged("bold")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property paragraph() As Boolean
            Get
                Return Me.paragraphField
            End Get
            Set
                ' Like bold, a missing element reads as False; the two flags are independent and
                ' both can be True at once.
                Me.paragraphField = value
                Me.RaisePropertyChanged("paragraph")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' XmlIncludeAttribute registers ShipmentInfo as a known subtype, so the serializer can read
    ''' and write a ShipmentInfo wherever a StatusInfo is declared, marking it with an xsi:type
    ''' attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlIncludeAttribute(GetType(ShipmentInfo)),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dpd.com/common/service/types/ParcelLifeCycleService/2.0")>  _
    Public Class StatusInfo
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An enum field starts at its zero member, so a StatusInfo whose status element is missing
        ''' reports Start.
        ''' </summary>
        Private statusField As StatusInfoStatus
        
        Private labelField As ContentLine
        
        ''' <summary>
        ''' Typed as ContentItem rather than ContentLine, unlike label, location and date, so
        ''' description can hold a different structure from the single-line fields.
        ''' </summary>
        Private descriptionField As ContentItem
        
        ''' <summary>
        ''' Kept separately from isCurrentStatus; nothing in this class ties the two flags together,
        ''' so any pairing such as current implies reached is up to the sender.
        ''' </summary>
        Private statusHasBeenReachedField As Boolean
        
        Private isCurrentStatusField As Boolean
        
        ''' <summary>
        ''' Only a flag; contact details themselves arrive in TrackingResult.contactInfo, not on the
        ''' status step.
        ''' </summary>
        Private showContactInfoField As Boolean
        
        Private locationField As ContentLine
        
        Private dateField As ContentLine
        
        Private normalItemsField() As ContentItem
        
        Private importantItemsField() As ContentItem
        
        Private errorItemsField() As ContentItem
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property status() As StatusInfoStatus
            Get
                Return Me.statusField
            End Get
            Set
                ' The enum is stored as is; its text form in the XML is the member name, so only
                ' names defined in StatusInfoStatus round-trip.
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property label() As ContentLine
            Get
                Return Me.labelField
            End Get
            Set
                Me.labelField = value
                Me.RaisePropertyChanged("label")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property description() As ContentItem
            Get
                Return Me.descriptionField
            End Get
            Set
                Me.descriptionField = value
                Me.RaisePropertyChanged("description")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property statusHasBeenReached() As Boolean
            Get
                Return Me.statusHasBeenReachedField
            End Get
            Set
                Me.statusHasBeenReachedField = value
                Me.RaisePropertyChanged("statusHasBeenReached")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property isCurrentStatus() As Boolean
            Get
                Return Me.isCurrentStatusField
            End Get
            Set
                Me.isCurrentStatusField = value
                Me.RaisePropertyChanged("isCurrentStatus")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=5)>  _
        Public Property showContactInfo() As Boolean
            Get
                Return Me.showContactInfoField
            End Get
            Set
                Me.showContactInfoField = value
                Me.RaisePropertyChanged("showContactInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=6)>  _
        Public Property location() As ContentLine
            Get
                Return Me.locationField
            End Get
            Set
                Me.locationField = value
                Me.RaisePropertyChanged("location")
            End Set
        End Property
        
        ''' <summary>
        ''' Brackets escape the Visual Basic keyword Date, so the property is named date and its
        ''' element and notification name stay the plain word.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=7)>  _
        Public Property [date]() As ContentLine
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("date")
            End Set
        End Property
        
        ''' <summary>
        ''' Marking an array with XmlElementAttribute writes each item as its own sibling
        ''' normalItems element with no wrapper, so three items give three normalItems elements and
        ''' no items give none at all, which reads back as Nothing, not an empty array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("normalItems", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=8)>  _
        Public Property normalItems() As ContentItem()
            Get
                Return Me.normalItemsField
            End Get
            Set
                Me.normalItemsField = value
                Me.RaisePropertyChanged("normalItems")
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the same repeated-element layout as normalItems, under its own element name and
        ''' the next Order slot.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("importantItems", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=9)>  _
        Public Property importantItems() As ContentItem()
            Get
                Return Me.importantItemsField
            End Get
            Set
                Me.importantItemsField = value
                Me.RaisePropertyChanged("importantItems")
            End Set
        End Property
        
        ''' <summary>
        ''' Order 10 makes error items the last children of a status step; any new member must take
        ''' a higher number to keep the existing sequence intact.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("errorItems", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=10)>  _
        Public Property errorItems() As ContentItem()
            Get
                Return Me.errorItemsField
            End Get
            Set
                Me.errorItemsField = value
                Me.RaisePropertyChanged("errorItems")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://dpd.com/common/service/types/ParcelLifeCycleService/2.0")>  _
    Public Enum StatusInfoStatus
        
        ''' <summary>
        ''' Member 0 and therefore the default for any unset status. The enum is declared as an
        ''' anonymous type, so the XML holds only member names; text that matches no member makes
        ''' deserialization throw InvalidOperationException.
        ''' </summary>
        Start
        
        OnTheRoad
        
        DeliveryDepot
        
        CarLoad
        
        ''' <summary>
        ''' Member 4, the last stage; the numeric values follow declaration order, so inserting a
        ''' member earlier in the list shifts every later number.
        ''' </summary>
        Delivered
    End Enum
    
    ''' <summary>
    ''' Top-level tracking payload: one shipment summary, an ordered series of status steps and a
    ''' list of contact items, all serialized as unqualified children in that order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dpd.com/common/service/types/ParcelLifeCycleService/2.0")>  _
    Public Class TrackingResult
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Declared as ShipmentInfo, which itself derives from StatusInfo, so this one object
        ''' carries status-step fields as well as shipment fields.
        ''' </summary>
        Private shipmentInfoField As ShipmentInfo
        
        ''' <summary>
        ''' Each step is its own statusInfo element with no wrapper; the array keeps the order the
        ''' elements had in the XML, so index 0 is the first step listed.
        ''' </summary>
        Private statusInfoField() As StatusInfo
        
        ''' <summary>
        ''' Nothing when no contactInfo elements are present, so code that looks up contact details
        ''' must check for Nothing before indexing.
        ''' </summary>
        Private contactInfoField() As ContentItem
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property shipmentInfo() As ShipmentInfo
            Get
                Return Me.shipmentInfoField
            End Get
            Set
                Me.shipmentInfoField = value
                Me.RaisePropertyChanged("shipmentInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("statusInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property statusInfo() As StatusInfo()
            Get
                Return Me.statusInfoField
            End Get
            Set
                Me.statusInfoField = value
                Me.RaisePropertyChanged("statusInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("contactInfo", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property contactInfo() As ContentItem()
            Get
                Return Me.contactInfoField
            End Get
            Set
                Me.contactInfoField = value
                Me.RaisePropertyChanged("contactInfo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Extends StatusInfo with receiver, prediction and service details plus tracking properties.
    ''' It declares no event or RaisePropertyChanged of its own, so its setters reuse the protected
    ''' base method and all changes, inherited or new, reach listeners through the single
    ''' PropertyChanged event of StatusInfo.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dpd.com/common/service/types/ParcelLifeCycleService/2.0")>  _
    Public Class ShipmentInfo
        Inherits StatusInfo
        
        ''' <summary>
        ''' The Order values restart at 0 here because they rank only the members declared in this
        ''' class, not the inherited ones.
        ''' </summary>
        Private receiverField As ContentItem
        
        Private predictInformationField As ContentItem
        
        Private serviceDescriptionField As ContentItem
        
        Private additionalServiceElementsField As ContentItem
        
        ''' <summary>
        ''' Serialized as repeated trackingProperty elements without a wrapper, like the item arrays
        ''' in the base class.
        ''' </summary>
        Private trackingPropertyField() As TrackingProperty
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property receiver() As ContentItem
            Get
                Return Me.receiverField
            End Get
            Set
                Me.receiverField = value
                ' Calls the inherited RaisePropertyChanged, so subscribers attached through a
                ' StatusInfo reference also see changes to shipment-only properties.
                Me.RaisePropertyChanged("receiver")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property predictInformation() As ContentItem
            Get
                Return Me.predictInformationField
            End Get
            Set
                Me.predictInformationField = value
                Me.RaisePropertyChanged("predictInformation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property serviceDescription() As ContentItem
            Get
                Return Me.serviceDescriptionField
            End Get
            Set
                Me.serviceDescriptionField = value
                Me.RaisePropertyChanged("serviceDescription")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=3)>  _
        Public Property additionalServiceElements() As ContentItem
            Get
                Return Me.additionalServiceElementsField
            End Get
            Set
                Me.additionalServiceElementsField = value
                Me.RaisePropertyChanged("additionalServiceElements")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("trackingProperty", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=4)>  _
        Public Property trackingProperty() As TrackingProperty()
            Get
                Return Me.trackingPropertyField
            End Get
            Set
                Me.trackingPropertyField = value
                Me.RaisePropertyChanged("trackingProperty")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Holds a start and end date for a holiday period; it belongs to the envelope namespace and
    ''' uses qualified element names, unlike the life-cycle types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class HolidayType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private holidayFromField As Date
        
        ''' <summary>
        ''' The class keeps no rule between the two dates, so an end earlier than the start is
        ''' stored and serialized exactly as given.
        ''' </summary>
        Private holidayEndField As Date
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property HolidayFrom() As Date
            Get
                Return Me.holidayFromField
            End Get
            Set
                Me.holidayFromField = value
                Me.RaisePropertyChanged("HolidayFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property HolidayEnd() As Date
            Get
                Return Me.holidayEndField
            End Get
            Set
                ' Like HolidayFrom, an unset value serializes as Date.MinValue, not as an absent
                ' element.
                Me.holidayEndField = value
                Me.RaisePropertyChanged("HolidayEnd")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds an opening interval as two text values. Because they are strings rather than dates, no
    ''' parsing or range check happens on either side, and the text is written back exactly as
    ''' received.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class OpenTimeType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing when unset, in which case the element is left out of the serialized XML.
        ''' </summary>
        Private timeFromField As String
        
        Private timeEndField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property TimeFrom() As String
            Get
                Return Me.timeFromField
            End Get
            Set
                Me.timeFromField = value
                Me.RaisePropertyChanged("TimeFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property TimeEnd() As String
            Get
                Return Me.timeEndField
            End Get
            Set
                ' Stored without comparison to TimeFrom, so an interval that ends before it starts
                ' is kept as given.
                Me.timeEndField = value
                Me.RaisePropertyChanged("TimeEnd")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
