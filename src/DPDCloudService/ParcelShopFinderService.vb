' Defines the XML message shapes for a parcel-shop search and a label response, as plain data
' holders that XmlSerializer reads and writes. A getParcelShopFinderRequestType carries
' credentials, a search address or point, and limits. The matching getParcelShopFinderResponseType
' holds ParcelShopType entries in ParcelShopList, and each of those nests OpeningHoursType lists
' and other types. Every class keeps one private field per property, and each setter stores the
' value and then raises PropertyChanged with the property's name so bound views refresh. The Order
' values on the attributes fix the element sequence, so reading and writing both depend on them
' matching the message layout.
Option Strict On
Option Explicit On

Imports System
Imports System.ServiceModel

Namespace DPDCloudService
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class OpeningHoursType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The weekday is kept as raw text with no parsing or validation, so whatever string the
        ''' XML holds is kept unchanged.
        ''' </summary>
        Private weekDayField As String
        
        ''' <summary>
        ''' This is an array, not a list, and XmlSerializer rebuilds it on read. If the wrapper
        ''' element is absent it stays Nothing, and an empty wrapper gives a zero-length array, so
        ''' readers must check before looping.
        ''' </summary>
        Private openTimeListField() As OpenTimeType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property WeekDay() As String
            Get
                ' Getters return the field directly with no lazy creation, so unset strings read
                ' as Nothing.
                Return Me.weekDayField
            End Get
            Set
                ' The value is assigned first and the event raised second, so a handler that reads
                ' WeekDay sees the new value. The event fires even when the same text is assigned
                ' again, because there is no equality check.
                Me.weekDayField = value
                Me.RaisePropertyChanged("WeekDay")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1)>  _
        Public Property OpenTimeList() As OpenTimeType()
            Get
                ' The stored array itself is returned, so changing its elements from outside
                ' alters this object without raising PropertyChanged. Only replacing the whole
                ' array notifies listeners.
                Return Me.openTimeListField
            End Get
            Set
                ' No XmlArrayItem attribute is given for this list, so XmlSerializer derives each
                ' entry's element name from the element type instead of a fixed string.
                Me.openTimeListField = value
                Me.RaisePropertyChanged("OpenTimeList")
            End Set
        End Property
        
        ''' <summary>
        ''' Under the Serializable attribute, the delegate field behind this event is an ordinary
        ''' field, so binary serialization would also try to serialize every subscriber.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' This is Protected so derived classes can signal through the same event. The name passed
        ''' must match the property name exactly for data binding to pick it up.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when there are no subscribers, so setters that run during
            ' deserialization, before anyone listens, simply store their values.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class ParcelShopType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This is a value type with no null state, so a missing element leaves it at zero, and
        ''' zero is always written back out.
        ''' </summary>
        Private parcelShopIDField As Integer
        
        ''' <summary>
        ''' Null reference members are left out of the XML on write, and absent elements leave them
        ''' Nothing on read.
        ''' </summary>
        Private shopAddressField As AddressType
        
        Private homepageField As String
        
        ''' <summary>
        ''' Holds the shop coordinates in a GeoDataType object, which is Nothing when the message
        ''' has no GeoData element.
        ''' </summary>
        Private geoDataField As GeoDataType
        
        ''' <summary>
        ''' Kept as a string rather than a time, so any time arithmetic needs the caller to parse it
        ''' first.
        ''' </summary>
        Private expressCutOffField As String
        
        ''' <summary>
        ''' Entries are written as ShopService elements. With IsNullable false, a Nothing entry in
        ''' the array is not emitted as a nil element.
        ''' </summary>
        Private shopServiceListField() As ShopServiceType
        
        ''' <summary>
        ''' Each entry reads and writes as an OpeningHours element inside the OpeningHoursList
        ''' wrapper. Each entry carries one weekday with its own list of open times.
        ''' </summary>
        Private openingHoursListField() As OpeningHoursType
        
        ''' <summary>
        ''' Holiday entries follow the same wrapper-and-item pattern as the opening hours, with
        ''' items named Holiday.
        ''' </summary>
        Private holidayListField() As HolidayType
        
        Private extraInfoField As String
        
        Private serviceDetailField As String
        
        Private customerNoField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property ParcelShopID() As Integer
            Get
                Return Me.parcelShopIDField
            End Get
            Set
                Me.parcelShopIDField = value
                Me.RaisePropertyChanged("ParcelShopID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property ShopAddress() As AddressType
            Get
                Return Me.shopAddressField
            End Get
            Set
                Me.shopAddressField = value
                ' Replacing the address raises ShopAddress, but edits to fields of the existing
                ' AddressType instance do not notify through this object.
                Me.RaisePropertyChanged("ShopAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property Homepage() As String
            Get
                Return Me.homepageField
            End Get
            Set
                Me.homepageField = value
                Me.RaisePropertyChanged("Homepage")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property GeoData() As GeoDataType
            Get
                Return Me.geoDataField
            End Get
            Set
                Me.geoDataField = value
                Me.RaisePropertyChanged("GeoData")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ExpressCutOff() As String
            Get
                Return Me.expressCutOffField
            End Get
            Set
                Me.expressCutOffField = value
                Me.RaisePropertyChanged("ExpressCutOff")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("ShopService", IsNullable:=false)>  _
        Public Property ShopServiceList() As ShopServiceType()
            Get
                ' Order 5 sits between ExpressCutOff and OpeningHoursList. Moving it would change
                ' where the serializer expects the ShopServiceList wrapper.
                Return Me.shopServiceListField
            End Get
            Set
                Me.shopServiceListField = value
                Me.RaisePropertyChanged("ShopServiceList")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=6),  _
         System.Xml.Serialization.XmlArrayItemAttribute("OpeningHours")>  _
        Public Property OpeningHoursList() As OpeningHoursType()
            Get
                Return Me.openingHoursListField
            End Get
            Set
                Me.openingHoursListField = value
                Me.RaisePropertyChanged("OpeningHoursList")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=7),  _
         System.Xml.Serialization.XmlArrayItemAttribute("Holiday")>  _
        Public Property HolidayList() As HolidayType()
            Get
                Return Me.holidayListField
            End Get
            Set
                Me.holidayListField = value
                Me.RaisePropertyChanged("HolidayList")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property ExtraInfo() As String
            Get
                Return Me.extraInfoField
            End Get
            Set
                Me.extraInfoField = value
                Me.RaisePropertyChanged("ExtraInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property ServiceDetail() As String
            Get
                Return Me.serviceDetailField
            End Get
            Set
                Me.serviceDetailField = value
                Me.RaisePropertyChanged("ServiceDetail")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=10)>  _
        Public Property CustomerNo() As String
            Get
                Return Me.customerNoField
            End Get
            Set
                ' CustomerNo is the last element in the sequence, at Order 10. Any new element
                ' added to this class also needs an Order, because XmlSerializer rejects a type
                ' that mixes ordered and unordered elements.
                Me.customerNoField = value
                Me.RaisePropertyChanged("CustomerNo")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners on a response object are not told about changes inside nested ParcelShopType
        ''' items. Each nested instance raises only its own event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class getParcelShopFinderResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The version number is an integer, and it reads as zero when the element is missing.
        ''' </summary>
        Private versionField As Integer
        
        Private languageField As String
        
        ''' <summary>
        ''' An absent element reads as False, which cannot be told apart from an explicit false
        ''' value.
        ''' </summary>
        Private ackField As Boolean
        
        ''' <summary>
        ''' This class does no time-zone handling. XmlSerializer parses the element text into a
        ''' Date, and a missing element leaves the Date type's default value.
        ''' </summary>
        Private timeStampField As Date
        
        ''' <summary>
        ''' This count is held separately from ParcelShopList, and nothing here keeps the two in
        ''' agreement, so loops should rely on the array length.
        ''' </summary>
        Private resultCounterField As Integer
        
        ''' <summary>
        ''' Each shop arrives as a ParcelShop element inside the ParcelShopList wrapper. The array
        ''' is Nothing if the wrapper is absent and zero-length if the wrapper is present but empty.
        ''' </summary>
        Private parcelShopListField() As ParcelShopType
        
        Private systemInformationField As String
        
        ''' <summary>
        ''' No XmlArrayItem attribute is set, so item element names come from the ErrorDataType type
        ''' rather than a fixed string.
        ''' </summary>
        Private errorDataListField() As ErrorDataType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Version() As Integer
            Get
                ' Response properties keep public setters because XmlSerializer needs them to fill
                ' the object when reading.
                Return Me.versionField
            End Get
            Set
                Me.versionField = value
                Me.RaisePropertyChanged("Version")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property ResultCounter() As Integer
            Get
                Return Me.resultCounterField
            End Get
            Set
                Me.resultCounterField = value
                Me.RaisePropertyChanged("ResultCounter")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=5),  _
         System.Xml.Serialization.XmlArrayItemAttribute("ParcelShop")>  _
        Public Property ParcelShopList() As ParcelShopType()
            Get
                Return Me.parcelShopListField
            End Get
            Set
                Me.parcelShopListField = value
                Me.RaisePropertyChanged("ParcelShopList")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property SystemInformation() As String
            Get
                Return Me.systemInformationField
            End Get
            Set
                Me.systemInformationField = value
                Me.RaisePropertyChanged("SystemInformation")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=7)>  _
        Public Property ErrorDataList() As ErrorDataType()
            Get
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
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class SearchGeoDataType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The setter accepts any Double with no range checking, including NaN or numbers outside
        ''' valid coordinate ranges.
        ''' </summary>
        Private longitudeField As Double
        
        ''' <summary>
        ''' Both coordinates are value types, so an object that is created but never filled still
        ''' serializes a point at zero, zero. Leave SearchGeoData as Nothing to omit the point.
        ''' </summary>
        Private latitudeField As Double
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Longitude() As Double
            Get
                Return Me.longitudeField
            End Get
            Set
                ' Longitude is element order 0 and Latitude order 1, which is longitude-first, so
                ' the two values are easy to swap by mistake.
                Me.longitudeField = value
                Me.RaisePropertyChanged("Longitude")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property Latitude() As Double
            Get
                Return Me.latitudeField
            End Get
            Set
                Me.latitudeField = value
                Me.RaisePropertyChanged("Latitude")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class SearchAddressType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every address part is an optional string, and parts left Nothing are dropped from the
        ''' XML rather than sent empty.
        ''' </summary>
        Private streetField As String
        
        Private houseNoField As String
        
        ''' <summary>
        ''' The postal code is a string, so leading zeros and letter parts survive serialization.
        ''' </summary>
        Private zipCodeField As String
        
        Private cityField As String
        
        ''' <summary>
        ''' The country text is passed through unchanged, and this class enforces no code format.
        ''' </summary>
        Private countryField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property Street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
                Me.RaisePropertyChanged("Street")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
        Public Property HouseNo() As String
            Get
                Return Me.houseNoField
            End Get
            Set
                Me.houseNoField = value
                Me.RaisePropertyChanged("HouseNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=2)>  _
        Public Property ZipCode() As String
            Get
                Return Me.zipCodeField
            End Get
            Set
                Me.zipCodeField = value
                Me.RaisePropertyChanged("ZipCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=3)>  _
        Public Property City() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("City")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property Country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("Country")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class getParcelShopFinderRequestType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The request version is always written, as zero if it was never set.
        ''' </summary>
        Private versionField As Integer
        
        Private languageField As String
        
        ''' <summary>
        ''' The partner and user credentials are nested objects, and each is written only when it is
        ''' not Nothing.
        ''' </summary>
        Private partnerCredentialsField As PartnerCredentialType
        
        Private userCredentialsField As UserCredentialType
        
        ''' <summary>
        ''' This is the requested upper limit for results. It is an Integer with no Specified
        ''' companion field, so zero is sent when it is left unset.
        ''' </summary>
        Private maxReturnValuesField As Integer
        
        ''' <summary>
        ''' SearchAddress and SearchGeoData are each serialized whenever they are not Nothing,
        ''' whatever mode is set here, because nothing in this class links them.
        ''' </summary>
        Private searchModeField As SearchModeType
        
        Private searchAddressField As SearchAddressType
        
        Private searchGeoDataField As SearchGeoDataType
        
        ''' <summary>
        ''' Kept as free text, and the class imposes no time or date format on it.
        ''' </summary>
        Private hideOnClosedAtField As String
        
        Private needServiceField As dpdServiceType
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=4)>  _
        Public Property MaxReturnValues() As Integer
            Get
                Return Me.maxReturnValuesField
            End Get
            Set
                Me.maxReturnValuesField = value
                Me.RaisePropertyChanged("MaxReturnValues")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=5)>  _
        Public Property SearchMode() As SearchModeType
            Get
                Return Me.searchModeField
            End Get
            Set
                Me.searchModeField = value
                Me.RaisePropertyChanged("SearchMode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=6)>  _
        Public Property SearchAddress() As SearchAddressType
            Get
                ' The request keeps the reference passed to the setter rather than a copy, so
                ' later edits to that address object change what is sent.
                Return Me.searchAddressField
            End Get
            Set
                Me.searchAddressField = value
                Me.RaisePropertyChanged("SearchAddress")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=7)>  _
        Public Property SearchGeoData() As SearchGeoDataType
            Get
                Return Me.searchGeoDataField
            End Get
            Set
                Me.searchGeoDataField = value
                Me.RaisePropertyChanged("SearchGeoData")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=8)>  _
        Public Property HideOnClosedAt() As String
            Get
                Return Me.hideOnClosedAtField
            End Get
            Set
                Me.hideOnClosedAtField = value
                Me.RaisePropertyChanged("HideOnClosedAt")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=9)>  _
        Public Property NeedService() As dpdServiceType
            Get
                Return Me.needServiceField
            End Get
            Set
                Me.needServiceField = value
                Me.RaisePropertyChanged("NeedService")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class LabelDataType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' These two string fields are paired in each entry, and nothing here checks that either
        ''' one is set or unique.
        ''' </summary>
        Private yourInternalIDField As String
        
        Private parcelNoField As String
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property YourInternalID() As String
            Get
                Return Me.yourInternalIDField
            End Get
            Set
                Me.yourInternalIDField = value
                Me.RaisePropertyChanged("YourInternalID")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=1)>  _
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.8.9032.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="https://cloud.dpd.com/")>  _
    Partial Public Class LabelResponseType
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The label content is held as one string. This class neither decodes nor checks it, so
        ''' any conversion to document bytes is left to the caller.
        ''' </summary>
        Private labelPDFField As String
        
        ''' <summary>
        ''' Each entry is written as a LabelData element inside the LabelDataList wrapper.
        ''' </summary>
        Private labelDataListField() As LabelDataType
        
        '''<remarks/>
        <System.Xml.Serialization.XmlElementAttribute(Order:=0)>  _
        Public Property LabelPDF() As String
            Get
                Return Me.labelPDFField
            End Get
            Set
                Me.labelPDFField = value
                Me.RaisePropertyChanged("LabelPDF")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.XmlArrayAttribute(Order:=1),  _
         System.Xml.Serialization.XmlArrayItemAttribute("LabelData")>  _
        Public Property LabelDataList() As LabelDataType()
            Get
                Return Me.labelDataListField
            End Get
            Set
                Me.labelDataListField = value
                Me.RaisePropertyChanged("LabelDataList")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The event is raised synchronously on the thread that calls the setter, so handlers that
        ''' touch UI must marshal their own calls when the object is filled on another thread.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
