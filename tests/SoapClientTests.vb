Imports System.ServiceModel
Imports EvdeVik.DPDCloudService
Imports UglyToad.PdfPig
Imports Xunit

<Collection("StandIn")>
Public Class SoapClientTests

    Private ReadOnly client As DPDCloudService_v1SoapClient

    Public Sub New(standIn As StandIn)
        client = New DPDCloudService_v1SoapClient(New BasicHttpBinding(), New EndpointAddress(standIn.Url & "services/v1/DPDCloudService.asmx"))
    End Sub

    Private Shared Function Partner() As PartnerCredentialType
        Return New PartnerCredentialType With {.Name = "EvdeVikPartner", .Token = "PartnerToken"}
    End Function

    Private Shared Function User() As UserCredentialType
        Return New UserCredentialType With {.cloudUserID = 2412, .Token = "EvdeVikStandIn"}
    End Function

    ''' <summary>
    ''' Every order goes to the same address, whose zip code 70173 the status test checks against;
    ''' internalId comes back as YourInternalID and also forms Reference1, so A-1 gives R-A-1.
    ''' </summary>
    Private Shared Function Order(name As String, internalId As String) As OrderDataType
        Return New OrderDataType With {
            .ShipAddress = New AddressType With {.Name = name, .Street = "Königstraße", .HouseNo = "5", .ZipCode = "70173", .City = "Stuttgart", .Country = "DE"},
            .ParcelData = New ParcelDataType With {.ShipService = ShipServiceType.Classic_Predict, .Weight = 1.25D, .YourInternalID = internalId, .Reference1 = "R-" & internalId}}
    End Function

    ''' <summary>
    ''' Each booking asks for startOrder with A6 PDF labels, and each order passed becomes one
    ''' parcel.
    ''' </summary>
    Private Function Book(ParamArray orders As OrderDataType()) As setOrderRequestType
        Return New setOrderRequestType With {.Version = 100, .Language = "de_DE", .PartnerCredentials = Partner(), .UserCredentials = User(),
            .OrderAction = OrderActionType.startOrder, .OrderSettings = New OrderSettingsType With {.ShipDate = #2026-12-16#, .LabelSize = LabelSizeType.PDF_A6},
            .OrderDataList = orders}
    End Function

    <Fact>
    Public Async Function SetOrderAsyncBooksEachParcelOnItsOwnLabelPage() As Task
        Dim answer = Await client.setOrderAsync(Book(Order("Anna Weiß", "A-1"), Order("Bernd Öztürk", "A-2")))

        Assert.True(answer.Ack)
        Dim labels = answer.LabelResponse.LabelDataList
        ' Labels come back in the order the orders were sent, matched by YourInternalID.
        Assert.Equal({"A-1", "A-2"}, labels.Select(Function(label) label.YourInternalID))
        ' Each parcel number is fourteen digits, and the two differ.
        Assert.All(labels, Sub(label) Assert.Matches("^\d{14}$", label.ParcelNo))
        Assert.NotEqual(labels(0).ParcelNo, labels(1).ParcelNo)
        ' LabelPDF is Base64 text; once decoded, PdfPig opens it as one document with a page per
        ' parcel, the first page naming the first receiver and the second carrying the second
        ' parcel number.
        Using document = PdfDocument.Open(Convert.FromBase64String(answer.LabelResponse.LabelPDF))
            Assert.Equal(2, document.NumberOfPages)
            Assert.Contains("Anna Weiß", document.GetPage(1).Text)
            Assert.Contains(labels(1).ParcelNo, document.GetPage(2).Text)
        End Using
    End Function

    <Fact>
    Public Sub GetParcelLifeCycleTracksABookedParcelAtItsFirstStage()
        Dim parcelNo = client.setOrder(Book(Order("Clara Maier", "B-1"))).LabelResponse.LabelDataList(0).ParcelNo

        Dim answer = client.getParcelLifeCycle(New getParcelLifeCycleRequestType With {.PartnerCredentials = Partner(), .UserCredentials = User(), .ParcelNo = parcelNo})

        Assert.True(answer.Ack)
        Dim tracking = answer.ParcelLifeCycleData
        Assert.Equal("Clara Maier", tracking.shipmentInfo.receiver.content(0).content)
        Assert.Equal(parcelNo, tracking.shipmentInfo.trackingProperty.Single().value)
        ' statusInfo lists one stage for each StatusInfoStatus value in the enum's order; the next
        ' assert, with five flags, shows there are five and that only the first stage is reached
        ' right after booking.
        Assert.Equal([Enum].GetValues(Of StatusInfoStatus)(), tracking.statusInfo.Select(Function(stage) stage.status))
        Assert.Equal({True, False, False, False, False}, tracking.statusInfo.Select(Function(stage) stage.statusHasBeenReached))
    End Sub

    <Fact>
    Public Sub GetOrderStatusAnswersOnlyForTheParcelsDeliveryZipCode()
        Dim parcelNo = client.setOrder(Book(Order("Dora Krämer", "C-1"))).LabelResponse.LabelDataList(0).ParcelNo

        ' Both queries ask for the same parcel: 70173 is the zip code Order gives it, while 70174,
        ' one digit off, must be refused.
        Dim answer = client.getOrderStatus(New getOrderStatusRequestType With {.PartnerCredentials = Partner(), .UserCredentials = User(), .ParcelNo = parcelNo, .DeliveryZipCode = "70173"})
        Dim wrongZip = client.getOrderStatus(New getOrderStatusRequestType With {.PartnerCredentials = Partner(), .UserCredentials = User(), .ParcelNo = parcelNo, .DeliveryZipCode = "70174"})

        Assert.True(answer.Ack)
        Assert.Equal(parcelNo, answer.OrderStatus.ParcelNo)
        Assert.Equal("Dora Krämer", answer.OrderStatus.ShipAddress.Name)
        ' The product name is the name of the ShipService value, as text.
        Assert.Equal("Classic_Predict", answer.OrderStatus.OrderInformation.ProductName)
        Assert.True(answer.OrderStatus.StatusInfoContainer.Start.StatusReached)
        Assert.False(answer.OrderStatus.StatusInfoContainer.Delivered.StatusReached)
        ' A refusal comes back as Ack False with no status and a single ZIPCODE_MISMATCH entry,
        ' not as a SOAP fault.
        Assert.False(wrongZip.Ack)
        Assert.Null(wrongZip.OrderStatus)
        Assert.Equal("ZIPCODE_MISMATCH", wrongZip.ErrorDataList.Single().ErrorCode)
    End Sub

    <Fact>
    Public Sub GetZipCodeRulesReturnsTheCallersAccount()
        Dim answer = client.getZipCodeRules(New getZipCodeRulesRequestType With {.PartnerCredentials = Partner(), .UserCredentials = User()})

        Assert.True(answer.Ack)
        Assert.Equal("50667", answer.ZipCodeRules.ZipCode)
        Assert.Equal("0150", answer.ZipCodeRules.PickupDepot)
        Assert.Equal("16:00", answer.ZipCodeRules.ClassicCutOff)
    End Sub

    <Fact>
    Public Sub GetParcelShopFinderFindsShopsByAddressAndByGeoPoint()
        ' By address the answer holds just shops 102 and 103 and a ResultCounter of 2, although up
        ' to 10 were allowed, and each of them offers the asked-for return service.
        Dim byCity = client.getParcelShopFinder(New getParcelShopFinderRequestType With {.PartnerCredentials = Partner(), .UserCredentials = User(),
            .MaxReturnValues = 10, .SearchMode = SearchModeType.SearchByAddress, .NeedService = dpdServiceType.ReturnService,
            .SearchAddress = New SearchAddressType With {.ZipCode = "50999", .City = "Köln", .Country = "DE"}})
        ' By geo point, MaxReturnValues 2 caps the answer to shops 301 and 302, nearest first: the
        ' first lies within 0.1 of the point, the second between 0.6 and 0.8, in the service's
        ' distance unit.
        Dim nearest = client.getParcelShopFinder(New getParcelShopFinderRequestType With {.PartnerCredentials = Partner(), .UserCredentials = User(),
            .MaxReturnValues = 2, .SearchMode = SearchModeType.SearchByGeoData, .NeedService = dpdServiceType.DropOffByConsignor,
            .SearchGeoData = New SearchGeoDataType With {.Latitude = 48.137, .Longitude = 11.575}})

        Assert.Equal({102, 103}, byCity.ParcelShopList.Select(Function(shop) shop.ParcelShopID))
        Assert.Equal(2, byCity.ResultCounter)
        Assert.All(byCity.ParcelShopList, Sub(shop) Assert.Contains(ShopServiceType.ReturnService, shop.ShopServiceList))
        Assert.Equal({301, 302}, nearest.ParcelShopList.Select(Function(shop) shop.ParcelShopID))
        Assert.InRange(nearest.ParcelShopList(0).GeoData.Distance, 0, 0.1)
        Assert.InRange(nearest.ParcelShopList(1).GeoData.Distance, 0.6, 0.8)
        ' Weekday names come in German, with Montag first.
        Assert.Equal("Montag", nearest.ParcelShopList(0).OpeningHoursList(0).WeekDay)
    End Sub

    <Fact>
    Public Sub UnknownParcelNumberComesBackAsAnErrorEntry()
        ' A fourteen-digit number that was never booked; both calls answer Ack False with a single
        ' UNKNOWN_PARCEL entry instead of throwing, and tracking returns no life-cycle data.
        Dim tracking = client.getParcelLifeCycle(New getParcelLifeCycleRequestType With {.PartnerCredentials = Partner(), .UserCredentials = User(), .ParcelNo = "09999999999999"})
        Dim status = client.getOrderStatus(New getOrderStatusRequestType With {.PartnerCredentials = Partner(), .UserCredentials = User(), .ParcelNo = "09999999999999", .DeliveryZipCode = "70173"})

        Assert.False(tracking.Ack)
        Assert.Null(tracking.ParcelLifeCycleData)
        Assert.Equal("UNKNOWN_PARCEL", tracking.ErrorDataList.Single().ErrorCode)
        Assert.False(status.Ack)
        Assert.Equal("UNKNOWN_PARCEL", status.ErrorDataList.Single().ErrorCode)
    End Sub

End Class
