' Stand-in for the DPD Cloud web service (not DPD's code): what its five calls do, worked out
' from EvdeVik and the generated client. It answers from its own data files, accounts.csv and
' parcelshops.csv, and from the parcels it booked while it runs. REST and SOAP both come here.
Imports System.Globalization
Imports System.IO
Imports EvdeVik.DPDCloudService

''' <summary>
''' Holds one parcel booked by setOrder, stored by its parcel number in CloudService's in-memory
''' table. Every CloudService call first logs in against accounts.csv. getParcelLifeCycle and
''' getOrderStatus find a parcel only after a setOrder with startOrder has booked it in the same
''' run, so their answers are lost when the process ends.
''' </summary>
Friend Class BookedParcel
    Public ParcelNo As String
    Public Order As OrderDataType
    Public ShipDate As Date
    Public BookedAt As Date
End Class

Public Class CloudService

    ' The lifecycle stages in their order, with the text shown for each.
    Private Shared ReadOnly StageTexts As New Dictionary(Of StatusInfoStatus, String) From {
        {StatusInfoStatus.Start, "Auftrag gebucht"},
        {StatusInfoStatus.OnTheRoad, "Unterwegs"},
        {StatusInfoStatus.DeliveryDepot, "Im Zustelldepot"},
        {StatusInfoStatus.CarLoad, "In Zustellung"},
        {StatusInfoStatus.Delivered, "Zugestellt"}}

    ' accounts.csv: cloudUserID;Token;Country;ZipCode;PickupDepot;ClassicCutOff;ExpressCutOff;NoPickupDays
    Private ReadOnly accounts As List(Of String())
    ' parcelshops.csv: ParcelShopID;Company;Street;HouseNo;ZipCode;City;Country;Latitude;Longitude;Services;OpeningHours
    Private ReadOnly shops As List(Of String())
    Private ReadOnly parcels As New Dictionary(Of String, BookedParcel)
    Private lastSerial As Long

    Public Sub New(dataFolder As String)
        accounts = ReadTable(Path.Combine(dataFolder, "accounts.csv"))
        shops = ReadTable(Path.Combine(dataFolder, "parcelshops.csv"))
    End Sub

    Private Shared Function ReadTable(file As String) As List(Of String())
        Return IO.File.ReadAllLines(file).Skip(1).Where(Function(line) line.Trim() <> "").Select(Function(line) line.Split(";"c)).ToList()
    End Function

    Public Function getZipCodeRules(request As getZipCodeRulesRequestType) As getZipCodeRulesResponseType
        Dim errors As New List(Of ErrorDataType)
        Dim response As New getZipCodeRulesResponseType
        Dim account = Login(request.PartnerCredentials, request.UserCredentials, errors)
        If account IsNot Nothing Then
            response.ZipCodeRules = New ZipCodeRulesType With {.Country = account(2), .ZipCode = account(3), .PickupDepot = account(4),
                .ClassicCutOff = account(5), .ExpressCutOff = account(6), .NoPickupDays = account(7)}
        End If
        Return Answer(response, request, errors)
    End Function

    ''' <summary>
    ''' Checks every parcel; startOrder then books them all and returns one label document,
    ''' checkOrderData only checks. Any error books nothing.
    ''' </summary>
    Public Function setOrder(request As setOrderRequestType) As setOrderResponseType
        Dim errors As New List(Of ErrorDataType)
        Dim response As New setOrderResponseType
        Dim account = Login(request.PartnerCredentials, request.UserCredentials, errors)
        Dim orders = If(request.OrderDataList, {})
        If account IsNot Nothing Then
            If orders.Length = 0 Then AddError(errors, 2, "NO_ORDER_DATA", "No parcel", "The order holds no parcel.")
            For i = 0 To orders.Length - 1
                CheckParcel(orders(i), i + 1, errors)
            Next
        End If
        If errors.Count = 0 AndAlso request.OrderAction = OrderActionType.startOrder Then
            Dim booked = orders.Select(Function(order) Book(order, request.OrderSettings.ShipDate, account(4))).ToList()
            response.LabelResponse = New LabelResponseType With {
                .LabelPDF = Convert.ToBase64String(LabelWriter.Write(booked, request.OrderSettings)),
                .LabelDataList = booked.Select(Function(parcel) New LabelDataType With {.YourInternalID = parcel.Order.ParcelData.YourInternalID, .ParcelNo = parcel.ParcelNo}).ToArray()}
        End If
        Return Answer(response, request, errors)
    End Function

    Public Function getParcelShopFinder(request As getParcelShopFinderRequestType) As getParcelShopFinderResponseType
        Dim errors As New List(Of ErrorDataType)
        Dim response As New getParcelShopFinderResponseType
        If Login(request.PartnerCredentials, request.UserCredentials, errors) Is Nothing Then Return Answer(response, request, errors)
        Dim offering = shops.Where(Function(shop) shop(9).Split(","c).Contains(request.NeedService.ToString()))
        Dim found As IEnumerable(Of ParcelShopType)
        If request.SearchMode = SearchModeType.SearchByGeoData AndAlso request.SearchGeoData IsNot Nothing Then
            Dim point = request.SearchGeoData
            found = offering.Select(Function(shop) ToShop(shop, DistanceKm(point.Latitude, point.Longitude, Number(shop(7)), Number(shop(8))))).
                OrderBy(Function(shop) shop.GeoData.Distance)
        ElseIf request.SearchMode = SearchModeType.SearchByAddress AndAlso request.SearchAddress IsNot Nothing Then
            Dim address = request.SearchAddress
            Dim inCountry = offering.Where(Function(shop) String.Equals(shop(6), address.Country, StringComparison.OrdinalIgnoreCase)).ToList()
            Dim sameZip = inCountry.Where(Function(shop) shop(4) = address.ZipCode).ToList()
            found = If(sameZip.Count > 0, sameZip, inCountry.Where(Function(shop) String.Equals(shop(5), address.City, StringComparison.OrdinalIgnoreCase))).
                Select(Function(shop) ToShop(shop, 0))
        Else
            AddError(errors, 3, "NO_SEARCH_DATA", "Search data missing", "SearchMode " & request.SearchMode.ToString() & " needs its search data.")
            Return Answer(response, request, errors)
        End If
        response.ParcelShopList = found.Take(request.MaxReturnValues).ToArray()
        response.ResultCounter = response.ParcelShopList.Length
        Return Answer(response, request, errors)
    End Function

    Public Function getParcelLifeCycle(request As getParcelLifeCycleRequestType) As getParcelLifeCycleResponseType
        Dim errors As New List(Of ErrorDataType)
        Dim response As New getParcelLifeCycleResponseType
        Dim parcel = FindParcel(request.PartnerCredentials, request.UserCredentials, request.ParcelNo, errors)
        If parcel IsNot Nothing Then
            Dim address = parcel.Order.ShipAddress
            ' Every parcel stays at Start, with only that stage reached, current and dated,
            ' however long ago it was booked, and getOrderStatus below does the same; DPD's
            ' tracking instead moves on through the later stages as the parcel travels.
            response.ParcelLifeCycleData = New TrackingResult With {
                .shipmentInfo = New ShipmentInfo With {
                    .receiver = Item("Empfänger", address.Name, Trim(address.Street & " " & address.HouseNo), address.Country & "-" & address.ZipCode & " " & address.City),
                    .serviceDescription = Item("Service", parcel.Order.ParcelData.ShipService.ToString()),
                    .trackingProperty = {New TrackingProperty With {.key = "parcelNumber", .value = parcel.ParcelNo}}},
                .statusInfo = StageTexts.Select(Function(stage) New StatusInfo With {
                    .status = stage.Key,
                    .label = New ContentLine With {.content = stage.Value},
                    .statusHasBeenReached = stage.Key = StatusInfoStatus.Start,
                    .isCurrentStatus = stage.Key = StatusInfoStatus.Start,
                    .date = If(stage.Key = StatusInfoStatus.Start, New ContentLine With {.content = parcel.BookedAt.ToString("dd.MM.yyyy HH:mm", CultureInfo.InvariantCulture)}, Nothing)}).ToArray()}
        End If
        Return Answer(response, request, errors)
    End Function

    Public Function getOrderStatus(request As getOrderStatusRequestType) As getOrderStatusResponseType
        Dim errors As New List(Of ErrorDataType)
        Dim response As New getOrderStatusResponseType
        Dim parcel = FindParcel(request.PartnerCredentials, request.UserCredentials, request.ParcelNo, errors)
        If parcel IsNot Nothing AndAlso parcel.Order.ShipAddress.ZipCode <> request.DeliveryZipCode Then
            AddError(errors, 5, "ZIPCODE_MISMATCH", "Wrong delivery zip code", "Parcel " & parcel.ParcelNo & " is not delivered to zip code " & request.DeliveryZipCode & ".")
            parcel = Nothing
        End If
        If parcel IsNot Nothing Then
            Dim stages = StageTexts.ToDictionary(Function(stage) stage.Key, Function(stage) New StatusInfoType With {
                .StatusID = stage.Key.ToString(), .Headline = stage.Value, .StatusReached = stage.Key = StatusInfoStatus.Start,
                .StatusDate = If(stage.Key = StatusInfoStatus.Start, parcel.BookedAt.ToString("dd.MM.yyyy HH:mm", CultureInfo.InvariantCulture), Nothing)})
            Dim data = parcel.Order.ParcelData
            response.OrderStatus = New OrderStatusType With {
                .ParcelNo = parcel.ParcelNo,
                .ShipAddress = parcel.Order.ShipAddress,
                .OrderInformation = New OrderInformationType With {.ParcelNo = parcel.ParcelNo, .ProductName = data.ShipService.ToString(),
                    .Reference = data.Reference1, .Weight = data.Weight.ToString(CultureInfo.InvariantCulture), .Collis = 1, .ReceiverName = parcel.Order.ShipAddress.Name},
                .LastStatusInfo = stages(StatusInfoStatus.Start),
                .StatusInfoContainer = New StatusInfoContainerType With {.Start = stages(StatusInfoStatus.Start), .OnTheRoad = stages(StatusInfoStatus.OnTheRoad),
                    .DeliveryDepot = stages(StatusInfoStatus.DeliveryDepot), .CarLoad = stages(StatusInfoStatus.CarLoad), .Delivered = stages(StatusInfoStatus.Delivered)}}
        End If
        Return Answer(response, request, errors)
    End Function

    ' The caller's account row, or Nothing with an error entry.
    Private Function Login(partner As PartnerCredentialType, user As UserCredentialType, errors As List(Of ErrorDataType)) As String()
        Dim account As String() = Nothing
        ' The stub accepts any non-empty partner name and token, whereas the DPD Cloud service
        ' checks the partner credentials it issued; only the cloud user ID and token are matched
        ' here, against accounts.csv.
        If partner IsNot Nothing AndAlso user IsNot Nothing AndAlso Not String.IsNullOrEmpty(partner.Name) AndAlso Not String.IsNullOrEmpty(partner.Token) Then
            account = accounts.FirstOrDefault(Function(row) row(0) = user.cloudUserID.ToString(CultureInfo.InvariantCulture) AndAlso row(1) = user.Token)
        End If
        If account Is Nothing Then AddError(errors, 1, "LOGIN_FAILED", "Login failed", "Partner name and token must be given, and cloud user ID and token must match an account.")
        Return account
    End Function

    Private Function FindParcel(partner As PartnerCredentialType, user As UserCredentialType, parcelNo As String, errors As List(Of ErrorDataType)) As BookedParcel
        If Login(partner, user, errors) Is Nothing Then Return Nothing
        Dim parcel As BookedParcel = Nothing
        SyncLock parcels
            If parcelNo Is Nothing OrElse Not parcels.TryGetValue(parcelNo, parcel) Then AddError(errors, 4, "UNKNOWN_PARCEL", "Unknown parcel", "No parcel " & parcelNo & " was booked.")
        End SyncLock
        Return parcel
    End Function

    Private Shared Sub CheckParcel(order As OrderDataType, position As Integer, errors As List(Of ErrorDataType))
        Dim address = If(order.ShipAddress, New AddressType)
        For Each field In {"Name", "Street", "ZipCode", "City", "Country"}
            If String.IsNullOrWhiteSpace(CallByName(address, field, CallType.Get)) Then
                AddError(errors, 6, "MISSING_" & field.ToUpperInvariant(), field & " missing", "Parcel " & position & " has no " & field & " in its ship address.")
            End If
        Next
        ' A DPD parcel weighs more than nothing and at most 31.5 kg.
        Dim weight = If(order.ParcelData Is Nothing, 0D, order.ParcelData.Weight)
        If weight <= 0D OrElse weight > 31.5D Then
            AddError(errors, 7, "INVALID_WEIGHT", "Invalid weight", "Parcel " & position & " weighs " & weight.ToString(CultureInfo.InvariantCulture) & " kg; it must be above 0 and at most 31.5 kg.")
        End If
    End Sub

    ' A new parcel number: the 4-digit pickup depot and a 10-digit serial, unique while this runs.
    Private Function Book(order As OrderDataType, shipDate As Date, depot As String) As BookedParcel
        Dim parcel As New BookedParcel With {.Order = order, .ShipDate = shipDate, .BookedAt = Date.Now}
        SyncLock parcels
            lastSerial += 1
            parcel.ParcelNo = depot.PadLeft(4, "0"c) & lastSerial.ToString("D10", CultureInfo.InvariantCulture)
            parcels.Add(parcel.ParcelNo, parcel)
        End SyncLock
        Return parcel
    End Function

    Private Shared Function ToShop(row As String(), distance As Double) As ParcelShopType
        Return New ParcelShopType With {
            .ParcelShopID = CInt(row(0)),
            .ShopAddress = New AddressType With {.Company = row(1), .Street = row(2), .HouseNo = row(3), .ZipCode = row(4), .City = row(5), .Country = row(6)},
            .GeoData = New GeoDataType With {.Latitude = Number(row(7)), .Longitude = Number(row(8)), .Distance = distance},
            .ShopServiceList = row(9).Split(","c).Select(Function(service) [Enum].Parse(Of ShopServiceType)(service)).ToArray(),
            .OpeningHoursList = row(10).Split("|"c).Select(Function(day) New OpeningHoursType With {
                .WeekDay = day.Split(" "c)(0),
                .OpenTimeList = day.Split(" "c)(1).Split(","c).Select(Function(times) New OpenTimeType With {.TimeFrom = times.Split("-"c)(0), .TimeEnd = times.Split("-"c)(1)}).ToArray()}).ToArray()}
    End Function

    Private Shared Function Number(text As String) As Double
        Return Double.Parse(text, CultureInfo.InvariantCulture)
    End Function

    ' Great-circle distance in km, rounded to metres.
    Private Shared Function DistanceKm(latitude1 As Double, longitude1 As Double, latitude2 As Double, longitude2 As Double) As Double
        Dim radians = Math.PI / 180
        Dim a = Math.Sin((latitude2 - latitude1) * radians / 2) ^ 2 +
            Math.Cos(latitude1 * radians) * Math.Cos(latitude2 * radians) * Math.Sin((longitude2 - longitude1) * radians / 2) ^ 2
        Return Math.Round(2 * 6371 * Math.Asin(Math.Sqrt(a)), 3)
    End Function

    Private Shared Function Item(label As String, ParamArray lines As String()) As ContentItem
        Return New ContentItem With {.label = New ContentLine With {.content = label}, .content = lines.Select(Function(line) New ContentLine With {.content = line}).ToArray()}
    End Function

    Private Shared Sub AddError(errors As List(Of ErrorDataType), id As Integer, code As String, shortText As String, longText As String)
        errors.Add(New ErrorDataType With {.ErrorID = id, .ErrorCode = code, .ErrorMsgShort = shortText, .ErrorMsgLong = longText})
    End Sub

    ' Every answer type has Version, Language, Ack, TimeStamp and ErrorDataList under these names.
    Private Shared Function Answer(Of T)(response As T, request As Object, errors As List(Of ErrorDataType)) As T
        Dim common As Object = response
        common.Version = request.Version
        common.Language = request.Language
        common.Ack = errors.Count = 0
        common.TimeStamp = Date.Now
        If errors.Count > 0 Then common.ErrorDataList = errors.ToArray()
        Return response
    End Function

End Class
