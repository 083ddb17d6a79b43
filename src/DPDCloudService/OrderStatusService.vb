' Maps an order-status exchange onto classes that XmlSerializer reads and writes. A request object
' groups a version, a language, two credential objects, a parcel number and a delivery zip code. A
' response object holds an acknowledgement flag, a timestamp, an OrderStatusType and an optional
' list of ErrorDataType entries, and OrderStatusType in turn nests OrderInformationType beside
' address and status objects. Every class follows one pattern: a private backing field per
' property, a setter that stores the value and then raises PropertyChanged with the property's
' name, and an Order index that fixes the element sequence. The last two classes sit in a
' different XML namespace and write their child elements unqualified.
Namespace DPDCloudService
    
    ''' <summary>
    ''' The XmlType namespace places this type's elements in the cloud namespace when serialized.
    ''' DebuggerStepThrough makes the debugger step over these accessors rather than stop in them,
    ''' so a breakpoint inside a setter is the way to catch an assignment.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class OrderInformationType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields take whatever they are given with no validation. A string left as Nothing
        ''' is omitted from the XML by XmlSerializer rather than written as an empty element, so
        ''' absent and empty text stay distinguishable on output.
        ''' </summary>
        Private parcelNoField As String
        
        Private mPSIDField As String
        
        ''' <summary>
        ''' Integer and Boolean fields cannot be Nothing, so they start at 0 and False. With no
        ''' matching Specified member they are always serialized, which means an unset ServiceCode
        ''' goes out as 0 rather than being left out.
        ''' </summary>
        Private serviceCodeField As Integer
        
        Private productNameField As String
        
        Private referenceField As String
        
        ''' <summary>
        ''' Weight is kept as a string, like CODAmount below, so no numeric parsing or culture
        ''' conversion happens in this class. Text such as "1,5" and "1.5" passes through unchanged,
        ''' and any arithmetic on it is the caller's job.
        ''' </summary>
        Private weightField As String
        
        Private cODAmountField As String
        
        Private collisField As Integer
        
        ''' <summary>
        ''' ParcelNoList is a single string element, not an XML list or array, so this class never
        ''' splits it into separate parcel numbers.
        ''' </summary>
        Private parcelNoListField As String
        
        Private completeDeliveryField As Boolean
        
        Private receiverNameField As String
        
        Private senderNameField As String
        
        Private estimatedDeliveryTimeField As String
        
        ''' <summary>
        ''' Order values 0 through 12 fix the sequence XmlSerializer writes and expects when
        ''' reading. Once one member carries Order, XmlSerializer requires it on every element
        ''' member of the class, so a new property here needs its own index, such as 13.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ParcelNo() As String
            Get
                Return Me.parcelNoField
            End Get
            Set
                ' The setter assigns first and raises the event second, so a handler that reads
                ' ParcelNo already sees the new value. No equality check is made, so assigning the
                ' same value twice raises PropertyChanged twice.
                Me.parcelNoField = value
                ' The property name is passed as a literal string; renaming the property without
                ' changing this text would send listeners a name that no longer matches any
                ' property.
                Me.RaisePropertyChanged("ParcelNo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property MPSID() As String
            Get
                Return Me.mPSIDField
            End Get
            Set
                Me.mPSIDField = value
                Me.RaisePropertyChanged("MPSID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ServiceCode() As Integer
            Get
                Return Me.serviceCodeField
            End Get
            Set
                Me.serviceCodeField = value
                Me.RaisePropertyChanged("ServiceCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ProductName() As String
            Get
                Return Me.productNameField
            End Get
            Set
                Me.productNameField = value
                Me.RaisePropertyChanged("ProductName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Reference() As String
            Get
                Return Me.referenceField
            End Get
            Set
                Me.referenceField = value
                Me.RaisePropertyChanged("Reference")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property Weight() As String
            Get
                Return Me.weightField
            End Get
            Set
                Me.weightField = value
                Me.RaisePropertyChanged("Weight")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property CODAmount() As String
            Get
                Return Me.cODAmountField
            End Get
            Set
                Me.cODAmountField = value
                Me.RaisePropertyChanged("CODAmount")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property Collis() As Integer
            Get
                Return Me.collisField
            End Get
            Set
                Me.collisField = value
                Me.RaisePropertyChanged("Collis")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property ParcelNoList() As String
            Get
                Return Me.parcelNoListField
            End Get
            Set
                Me.parcelNoListField = value
                Me.RaisePropertyChanged("ParcelNoList")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property CompleteDelivery() As Boolean
            Get
                Return Me.completeDeliveryField
            End Get
            Set
                Me.completeDeliveryField = value
                Me.RaisePropertyChanged("CompleteDelivery")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property ReceiverName() As String
            Get
                Return Me.receiverNameField
            End Get
            Set
                Me.receiverNameField = value
                Me.RaisePropertyChanged("ReceiverName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=11)>  _
        Public Property SenderName() As String
            Get
                Return Me.senderNameField
            End Get
            Set
                Me.senderNameField = value
                Me.RaisePropertyChanged("SenderName")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=12)>  _
        Public Property EstimatedDeliveryTime() As String
            Get
                Return Me.estimatedDeliveryTimeField
            End Get
            Set
                Me.estimatedDeliveryTimeField = value
                Me.RaisePropertyChanged("EstimatedDeliveryTime")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised from every setter, including while XmlSerializer fills a freshly created object
        ''' through these public setters during deserialization.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when no handler is attached, so objects used only for
        ''' serialization need no subscriber. The method is Protected, so a derived class can raise
        ''' the event with its own property names.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class OrderStatusType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This ParcelNo is a separate field from OrderInformationType.ParcelNo, and nothing here
        ''' keeps the two equal.
        ''' </summary>
        Private parcelNoField As String
        
        ''' <summary>
        ''' Nested objects are held by reference. Changing a property on the nested
        ''' OrderInformationType raises that object's own PropertyChanged, while this class raises
        ''' its event only when the whole reference is replaced.
        ''' </summary>
        Private orderInformationField As OrderInformationType
        
        Private shipAddressField As AddressType
        
        Private lastStatusInfoField As StatusInfoType
        
        Private statusInfoContainerField As StatusInfoContainerType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ParcelNo() As String
            Get
                Return Me.parcelNoField
            End Get
            Set
                Me.parcelNoField = value
                Me.RaisePropertyChanged("ParcelNo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property OrderInformation() As OrderInformationType
            Get
                Return Me.orderInformationField
            End Get
            Set
                Me.orderInformationField = value
                Me.RaisePropertyChanged("OrderInformation")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ShipAddress() As AddressType
            Get
                Return Me.shipAddressField
            End Get
            Set
                Me.shipAddressField = value
                Me.RaisePropertyChanged("ShipAddress")
            End Set
        End Property
        
        ''' <summary>
        ''' LastStatusInfo and StatusInfoContainer are independent properties; this class neither
        ''' derives one from the other nor checks that they agree.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property LastStatusInfo() As StatusInfoType
            Get
                Return Me.lastStatusInfoField
            End Get
            Set
                Me.lastStatusInfoField = value
                Me.RaisePropertyChanged("LastStatusInfo")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property StatusInfoContainer() As StatusInfoContainerType
            Get
                Return Me.statusInfoContainerField
            End Get
            Set
                Me.statusInfoContainerField = value
                Me.RaisePropertyChanged("StatusInfoContainer")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class getOrderStatusResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Version is always written, so a response built without setting it is serialized with
        ''' Version 0.
        ''' </summary>
        Private versionField As Integer
        
        Private languageField As String
        
        ''' <summary>
        ''' Ack stays False until it is set, and nothing in this class ties its value to whether
        ''' ErrorDataList has entries.
        ''' </summary>
        Private ackField As Boolean
        
        ''' <summary>
        ''' TimeStamp is a Date value type and is always serialized. An unset value is
        ''' Date.MinValue, which XmlSerializer still writes out as a dateTime element.
        ''' </summary>
        Private timeStampField As Date
        
        Private orderStatusField As OrderStatusType
        
        Private systemInformationField As String
        
        ''' <summary>
        ''' The error array stays Nothing until something assigns it.
        ''' </summary>
        Private errorDataListField() As ErrorDataType
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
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
        Public Property OrderStatus() As OrderStatusType
            Get
                Return Me.orderStatusField
            End Get
            Set
                Me.orderStatusField = value
                Me.RaisePropertyChanged("OrderStatus")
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
        ''' XmlArray wraps the entries in one ErrorDataList element, with one ErrorData element per
        ''' item. Two errors give an ErrorDataList element containing two ErrorData children. A
        ''' Nothing array omits the wrapper, while an empty array writes an empty wrapper, so code
        ''' checking for errors should treat both Nothing and length 0 as none.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
         System.Xml.Serialization.XmlArrayItemAttribute("ErrorData")>  _
        Public Property ErrorDataList() As ErrorDataType()
            Get
                ' The getter hands back the stored array itself, so replacing one of its elements
                ' changes this object's list without raising PropertyChanged.
                Return Me.errorDataListField
            End Get
            Set
                Me.errorDataListField = value
                Me.RaisePropertyChanged("ErrorDataList")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class ErrorDataType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' ErrorID is numeric while ErrorCode is text. Both, along with the short and long
        ''' messages, are carried as received with no lookup or mapping.
        ''' </summary>
        Private errorIDField As Integer
        
        Private errorCodeField As String
        
        Private errorMsgShortField As String
        
        Private errorMsgLongField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ErrorID() As Integer
            Get
                Return Me.errorIDField
            End Get
            Set
                Me.errorIDField = value
                Me.RaisePropertyChanged("ErrorID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ErrorCode() As String
            Get
                Return Me.errorCodeField
            End Get
            Set
                Me.errorCodeField = value
                Me.RaisePropertyChanged("ErrorCode")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ErrorMsgShort() As String
            Get
                Return Me.errorMsgShortField
            End Get
            Set
                Me.errorMsgShortField = value
                Me.RaisePropertyChanged("ErrorMsgShort")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property ErrorMsgLong() As String
            Get
                Return Me.errorMsgLongField
            End Get
            Set
                Me.errorMsgLongField = value
                Me.RaisePropertyChanged("ErrorMsgLong")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class getOrderStatusRequestType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As in the response, Version and Language take Order 0 and 1. They are followed here by
        ''' the two credential objects, then the parcel number and the delivery zip code, and the
        ''' serialized request follows that sequence.
        ''' </summary>
        Private versionField As Integer
        
        Private languageField As String
        
        ''' <summary>
        ''' Credential objects are held by reference, so one UserCredentialType instance assigned to
        ''' several requests is shared, and changing its Token affects each of them.
        ''' </summary>
        Private partnerCredentialsField As PartnerCredentialType
        
        Private userCredentialsField As UserCredentialType
        
        Private parcelNoField As String
        
        ''' <summary>
        ''' DeliveryZipCode is a plain string with no format check; if it is Nothing, it is left out
        ''' of the request XML.
        ''' </summary>
        Private deliveryZipCodeField As String
        
        ''' <summary>
        ''' An unset Version serializes as 0, because Integer members are always written.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Version() As Integer
            Get
                Return Me.versionField
            End Get
            Set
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
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property DeliveryZipCode() As String
            Get
                Return Me.deliveryZipCodeField
            End Get
            Set
                Me.deliveryZipCodeField = value
                Me.RaisePropertyChanged("DeliveryZipCode")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Public Class UserCredentialType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' XmlSerializer uses the property name as the element name, so the lower-case cloudUserID
        ''' is written exactly as spelled, before Token at Order 1; renaming the property would
        ''' change the XML element.
        ''' </summary>
        Private cloudUserIDField As Integer
        
        Private tokenField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property cloudUserID() As Integer
            Get
                Return Me.cloudUserIDField
            End Get
            Set
                Me.cloudUserIDField = value
                Me.RaisePropertyChanged("cloudUserID")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Token() As String
            Get
                Return Me.tokenField
            End Get
            Set
                Me.tokenField = value
                Me.RaisePropertyChanged("Token")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' TrackingProperty and ContentItem use the ParcelLifeCycleService 2.0 namespace rather than
    ''' the cloud one. The namespace string is joined with &amp; across two lines only for length,
    ''' and forms one URI.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dpd.com/common/service/types/ParcelLifeCycleService/" & _ 
        "2.0")>  _
    Public Class TrackingProperty
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A key and value pair of strings. Neither is checked, and duplicate keys across several
        ''' TrackingProperty objects are not detected here.
        ''' </summary>
        Private keyField As String
        
        Private valueField As String
        
        ''' <summary>
        ''' Form Unqualified writes the key and value child elements with no namespace, even though
        ''' the type itself belongs to the ParcelLifeCycleService namespace. Changing Form would
        ''' change the XML and stop matching documents in this shape.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property key() As String
            Get
                Return Me.keyField
            End Get
            Set
                Me.keyField = value
                Me.RaisePropertyChanged("key")
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property value() As String
            Get
                Return Me.valueField
            End Get
            Set
                Me.valueField = value
                Me.RaisePropertyChanged("value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://dpd.com/common/service/types/ParcelLifeCycleService/" & _ 
        "2.0")>  _
    Public Class ContentItem
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' label holds one ContentLine, while content below holds an array of them.
        ''' </summary>
        Private labelField As ContentLine
        
        Private contentField() As ContentLine
        
        Private linkTargetField As String
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=0)>  _
        Public Property label() As ContentLine
            Get
                Return Me.labelField
            End Get
            Set
                Me.labelField = value
                Me.RaisePropertyChanged("label")
            End Set
        End Property
        
        ''' <summary>
        ''' Because content uses XmlElement rather than XmlArray, the array is flattened: each item
        ''' becomes its own content element directly inside ContentItem, with no wrapper. Three
        ''' lines give three sibling content elements, and a Nothing or empty array writes none. On
        ''' reading, XmlSerializer gathers those content elements back into one array.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("content", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=1)>  _
        Public Property content() As ContentLine()
            Get
                ' The getter returns the stored array itself, so editing an element in place does
                ' not raise PropertyChanged; only assigning a new array does.
                Return Me.contentField
            End Get
            Set
                Me.contentField = value
                Me.RaisePropertyChanged("content")
            End Set
        End Property
        
        ''' <summary>
        ''' linkTarget is a free string; nothing here checks that it is present or well formed.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified, Order:=2)>  _
        Public Property linkTarget() As String
            Get
                Return Me.linkTargetField
            End Get
            Set
                Me.linkTargetField = value
                Me.RaisePropertyChanged("linkTarget")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same event pattern as the other classes: it is raised after the backing field changes,
        ''' and does nothing without a handler.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
