' Books one shipment from a folder of text files. main passes the first command-line argument as a
' folder. setOrder reads that folder's data file line by line, builds an order request from fixed
' line positions, posts it as JSON to the setOrder endpoint, and writes the returned label PDF and
' a short parcel-number text back into the same folder. The nested classes give the JSON body its
' shape, with empty strings and zeros for fields the data file does not fill. Failures surface as
' exceptions; the PDF is written before the parcel-number file, so a late failure can leave only
' the PDF.
Imports System.IO
Imports System.Net.Http
Imports System.Text.Json
Imports System.Net.Http.Json
Imports Newtonsoft.Json.Linq
Imports EvdeVik.CsetOrder

Module Program
    ''' <summary>
    ''' Element 0 of GetCommandLineArgs is the program path, so element 1 is the same value as
    ''' args(0). Starting without an argument throws IndexOutOfRangeException.
    ''' </summary>
    Sub main(args As String())
        Dim cso As New CsetOrder
        cso.setOrder(Environment.GetCommandLineArgs()(1))

    End Sub
End Module

Public Class CsetOrder

    ''' <summary>
    ''' path is a folder that must hold DPD_Paketdaten.txt; both output files are written there too.
    ''' </summary>
    Sub setOrder(path As String)

        Dim httpClient As New HttpClient()
        ' If tells Nothing apart from an empty string, so an unset variable falls back to the
        ' staging address but an empty one reaches New Uri and throws. The base needs a trailing
        ' slash for "api/v1/setOrder" to be appended to it.
        httpClient.BaseAddress = New Uri(If(Environment.GetEnvironmentVariable("DPD_CLOUD_URL"), "https://cloud-stage.dpd.com/"))
        httpClient.DefaultRequestHeaders.Accept.Add(New Headers.MediaTypeWithQualityHeaderValue("application/json"))

        Dim lines As New List(Of String)

        ' Code page 1252 exists on .NET Core only after this registration; without it
        ' GetEncoding(1252) throws, so this call must come before the reader opens.
        System.Text.Encoding.RegisterProvider(System.Text.CodePagesEncodingProvider.Instance)
        Using reader As New StreamReader(IO.Path.Combine(path, "DPD_Paketdaten.txt"), System.Text.Encoding.GetEncoding(1252))
            ' Peek returns -1 at the end, so every line is collected. The file must have at least
            ' 36 lines, since indices up to 35 are read below.
            While (reader.Peek() >= 0)
                lines.Add(reader.ReadLine())
            End While
        End Using

        Dim Field0, YourInternalID, Reference1, Reference2, Reference3, ParcelShopID As String
        Dim Weight As Double
        Dim Company, Field7, Field8, Field9, Field10, Field11, Name, Street, Country, ZipCode, City, Phone, ShipDate As String
        Dim Field21, Field22, Field23, Field24, Field25, Field26, Field27, Field28, Field34 As String
        Dim PartnerCredentialsName, PartnerCredentialsToken, CloudUserID, Token As String
        Dim HouseNr, ParServ As String

        Dim Lfd_Nr As Int64
        Dim Pos As Int64

        ' Index n is the file's line n+1; each meaning comes from its fixed position only.
        Field0 = lines(0)
        YourInternalID = lines(1)
        Reference1 = "Lieferschein: " & lines(1)
        Reference2 = "lfd Nr: " & lines(2)
        Reference3 = "Lieferschein: " & lines(3)
        ParcelShopID = lines(4)
        Weight = Convert.ToDouble(lines(5)) / 100
        Company = lines(6)
        Field7 = lines(7)
        Field8 = lines(8)
        Field9 = lines(9)
        Field10 = lines(10)
        Field11 = lines(11)
        Name = lines(12)
        Street = lines(13)
        Country = lines(14)
        ZipCode = lines(15)
        City = lines(16)
        Phone = lines(17)
        ShipDate = lines(18)
        ' Both lines must be whole numbers, or Convert throws FormatException before any request
        ' is sent.
        Lfd_Nr = Convert.ToInt64(lines(19))
        Pos = Convert.ToInt64(lines(20))
        Field21 = lines(21)
        Field22 = lines(22)
        Field23 = lines(23)
        Field24 = lines(24)
        Field25 = lines(25)
        Field26 = lines(26)
        Field27 = lines(27)
        Field28 = lines(28)

        PartnerCredentialsName = lines(29)
        PartnerCredentialsToken = lines(30)
        CloudUserID = lines(31)
        Token = lines(32)
        HouseNr = lines(33)
        Field34 = lines(34)
        ParServ = lines(35)

        ' The values travel as headers, while the body keeps its defaults: Version 0, empty
        ' Language and empty credential objects.
        httpClient.DefaultRequestHeaders.Add("Version", "100")
        httpClient.DefaultRequestHeaders.Add("Language", "de_DE")

        httpClient.DefaultRequestHeaders.Add("PartnerCredentials-Name", PartnerCredentialsName)
        httpClient.DefaultRequestHeaders.Add("PartnerCredentials-Token", PartnerCredentialsToken)

        httpClient.DefaultRequestHeaders.Add("UserCredentials-cloudUserID", CloudUserID)
        httpClient.DefaultRequestHeaders.Add("UserCredentials-Token", Token)


        ' Anfrage 
        Dim SetOrderRequest As New setOrderRequestType With {
                    .OrderAction = "startOrder",
                    .OrderSettings = New OrderSettingsType With {
                        .LabelSize = "PDF_A6",
                        .LabelStartPosition = "UpperLeft",
                        .ShipDate = Date.Parse(ShipDate, Globalization.CultureInfo.GetCultureInfo("de-DE"))
                    },
                    .OrderDataList = New List(Of OrderDataType) From {
                        New OrderDataType With {
                            .ParcelShopID = ParcelShopID,
                            .ShipAddress = New AddressType With {
                                .Company = "",
                                .Gender = "",
                                .Salutation = "",
                                .FirstName = "",
                                .LastName = "",
                                .Name = Name,
                                .Street = Street,
                                .HouseNo = HouseNr,
                                .ZipCode = ZipCode,
                                .City = City,
                                .Country = Country,
                                .State = "",
                                .Phone = Phone,
                                .Mail = ""
                            },
                            .ParcelData = New ParcelDataType With {
                                .Reference1 = Reference1,
                                .Reference2 = Reference2,
                                .Content = "Waren",
                                .Weight = Weight,
                                .YourInternalID = YourInternalID,
                                .ShipService = ParServ
                            }
                        }
                    }
                }

        ' PostAsJsonAsync serializes with the System.Text.Json web defaults, so property names
        ' go out in camelCase. .Result blocks until the reply arrives. An error status stops
        ' here with the reply's text, before either file is written.
        Dim response As HttpResponseMessage = httpClient.PostAsJsonAsync("api/v1/setOrder", SetOrderRequest).Result
        Dim jsonStr As String = response.Content.ReadAsStringAsync().Result
        ' The message reads like "400 Bad Request: " followed by the reply body.
        If Not response.IsSuccessStatusCode Then Throw New HttpRequestException(CInt(response.StatusCode) & " " & response.ReasonPhrase & ": " & jsonStr)

        ' Throws if the reply is not a JSON object; the lookup below uses the reply's PascalCase
        ' names, and SelectToken matches names by exact case.
        Dim json As JObject = JObject.Parse(jsonStr)

        ' A refused order comes back with Ack false, its reasons in ErrorDataList and no
        ' LabelResponse.LabelPDF; it stops here with the reply's text before either file is written.
        Dim keyValue As String = json.SelectToken("LabelResponse.LabelPDF")?.ToString
        If keyValue Is Nothing Then Throw New InvalidOperationException("The order was not booked: " & jsonStr)
        ' Base64 text becomes the raw PDF bytes, replacing any earlier DPD_PDF.pdf in the folder.
        Dim data() As Byte = Convert.FromBase64String(keyValue)
        File.WriteAllBytes(IO.Path.Combine(path, "DPD_PDF.pdf"), data)

        'JSON Auswahl der Paketnummer

        Dim Start As Int64

        ' InStr counts from 1 and returns 0 when the name is missing, and Mid then throws
        ' ArgumentException with the PDF already written. Only the first occurrence is used.
        Start = InStr(jsonStr, "ParcelNo")

        Dim PaketNr As String

        ' Example: from ParcelNo":"01234567890123",… Left keeps 25 characters,
        ' ParcelNo":"01234567890123. Removing quotes gives ParcelNo:01234567890123, and the final
        ' Replace gives Paketnr.:01234567890123. A shorter number pulls following reply characters
        ' into the text.
        PaketNr = Mid(jsonStr, Start)
        PaketNr = Left(PaketNr, 25)
        PaketNr = Replace(PaketNr, Chr(34), "")
        PaketNr = Replace(PaketNr, "ParcelNo", "Paketnr.")

        ' Overwrites any earlier file and writes UTF-8 text.
        File.WriteAllText(IO.Path.Combine(path, "DPD_Paketnummer.txt"), PaketNr)

    End Sub

    ''' <summary>
    ''' These classes give the JSON body its shape. Because every property starts at "" or 0, unset
    ''' fields go out as empty strings and zeros, not null.
    ''' </summary>
    Public Class setOrderRequestType

        Public Property Version As Integer = 0
        Public Property Language As String = ""
        Public Property PartnerCredentials As New EvdeVik.DPDCloudService.PartnerCredentialType
        Public Property UserCredentials As New EvdeVik.DPDCloudService.UserCredentialType
        Public Property OrderAction As String = ""
        Public Property OrderSettings As New OrderSettingsType
        Public Property OrderDataList As New List(Of OrderDataType)
    End Class

    Public Class OrderSettingsType
        ''' <summary>
        ''' setOrder replaces this default with the file's ShipDate line, which it reads as a
        ''' German date (day.month.year) whatever the current culture.
        ''' </summary>
        Public Property ShipDate As Date = #3/31/2025#
        Public Property LabelSize As String = ""
        Public Property LabelStartPosition As String = ""
    End Class

    Public Class OrderDataType
        Public Property ShipAddress As New AddressType
        Public Property ParcelShopID As Integer = 0
        Public Property ParcelData As New ParcelDataType
    End Class

    ''' <summary>
    ''' setOrder fills Name, Street, HouseNo, ZipCode, City, Country and Phone from the file and
    ''' sends all other fields empty.
    ''' </summary>
    Public Class AddressType
        Public Property Company As String = ""
        Public Property Salutation As String = ""
        Public Property Name As String = ""
        Public Property Street As String = ""
        Public Property HouseNo As String = ""
        Public Property Country As String = ""
        Public Property ZipCode As String = ""
        Public Property City As String = ""
        Public Property State As String = ""
        Public Property Phone As String = ""
        Public Property Mail As String = ""
        Public Property FirstName As String = ""
        Public Property LastName As String = ""
        Public Property Gender As String = ""
    End Class

    Public Class ParcelDataType
        Public Property ShipService As String = ""
        ''' <summary>
        ''' Receives the Double weight from setOrder, converted to Decimal on assignment.
        ''' </summary>
        Public Property Weight As Decimal = 0
        Public Property Content As String = ""
        Public Property YourInternalID As String = ""
        Public Property Reference1 As String = ""
        Public Property Reference2 As String = ""
        ''' <summary>
        ''' Always present in the body, with Amount 0 and empty Purpose and Payment unless set.
        ''' </summary>
        Public Property COD As New CODType
    End Class

    Public Class CODType
        Public Property Purpose As String = ""
        Public Property Amount As Decimal = 0
        Public Property Payment As String = ""
    End Class

End Class
