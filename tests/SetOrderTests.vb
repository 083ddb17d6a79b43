Imports System.Diagnostics
Imports System.IO
Imports System.Net.Http
Imports System.Text
Imports UglyToad.PdfPig
Imports Xunit

<Collection("StandIn")>
Public Class SetOrderTests

    Private ReadOnly standIn As StandIn

    Public Sub New(standIn As StandIn)
        Me.standIn = standIn
    End Sub

    ' One field a line, as CsetOrder.setOrder reads them; the credentials are the stand-in's account.
    Private Shared Function InputLines() As String()
        ' Thirty-six lines, indexes 0 to 35: index 19 holds the numeric 17 that one theory turns
        ' into text, 32 the user token that another replaces, and 33 the house number 12a that the
        ' label joins to Hauptstraße.
        Return {"K1", "LS-4711", "17", "LS-4711-3", "0", "250", "Müller GmbH", "", "", "", "", "",
            "Jürgen Größmann", "Hauptstraße", "DE", "50667", "Köln", "0221 123456", "16.12.2026", "17", "1",
            "", "", "", "", "", "", "", "", "EvdeVikPartner", "PartnerToken", "2412", "EvdeVikStandIn", "12a", "", "Classic"}
    End Function

    Private Shared Function FolderWith(lines As IEnumerable(Of String)) As String
        ' A new temporary folder each call, so the two runs in the first test never share output
        ' files.
        Dim folder = Directory.CreateTempSubdirectory("evdevik").FullName
        ' Written in Windows-1252, one byte an umlaut; on .NET that code page has to come from
        ' CodePagesEncodingProvider.
        File.WriteAllLines(Path.Combine(folder, "DPD_Paketdaten.txt"), lines, CodePagesEncodingProvider.Instance.GetEncoding(1252))
        Return folder
    End Function

    ' Runs the program as its users start it, under the culture that LANG names; DPD_CLOUD_URL names the stand-in.
    Private Shared Function RunProgram(culture As String, ParamArray args As String()) As (ExitCode As Integer, Errors As String)
        Dim start As New ProcessStartInfo("dotnet") With {.RedirectStandardError = True}
        start.ArgumentList.Add(Path.Combine(AppContext.BaseDirectory, "EvdeVik.dll"))
        args.ToList().ForEach(AddressOf start.ArgumentList.Add)
        start.Environment("LANG") = culture
        start.Environment("LC_ALL") = culture
        Using program = Process.Start(start)
            ' Standard error is read to its end before WaitForExit, so a child that fills the pipe
            ' cannot leave both processes waiting on each other.
            Dim errors = program.StandardError.ReadToEnd()
            program.WaitForExit()
            Return (program.ExitCode, errors)
        End Using
    End Function

    <Fact>
    Public Sub BooksAParcelAndSavesItsLabelAndNumber()
        Dim first = FolderWith(InputLines())
        Dim second = FolderWith(InputLines())

        Assert.Equal(0, RunProgram("de_DE.UTF-8", first).ExitCode)
        ' The ship date 16.12.2026 is German whatever the culture of the machine.
        Assert.Equal(0, RunProgram("en_US.UTF-8", second).ExitCode)

        Dim number = File.ReadAllText(Path.Combine(first, "DPD_Paketnummer.txt"))
        Assert.Matches("^Paketnr\.:\d{14}$", number)
        Assert.NotEqual(number, File.ReadAllText(Path.Combine(second, "DPD_Paketnummer.txt")))
        Using label = PdfDocument.Open(Path.Combine(first, "DPD_PDF.pdf"))
            Dim text = label.GetPage(1).Text
            Assert.Contains("Jürgen Größmann", text)
            Assert.Contains("Hauptstraße 12a", text)
            Assert.Contains("DE-50667 Köln", text)
            Assert.Contains(number.Substring("Paketnr.:".Length), text)
        End Using
    End Sub

    <Theory>
    <InlineData(35, 0, "K1", GetType(ArgumentOutOfRangeException))>
    <InlineData(36, 19, "siebzehn", GetType(FormatException))>
    Public Sub StopsBeforeWritingAnyFile(lineCount As Integer, line As Integer, text As String, expected As Type)
        Dim lines = InputLines().Take(lineCount).ToArray()
        lines(line) = text
        Dim folder = FolderWith(lines)

        ' Called in this process, not through RunProgram, so the exception type itself can be
        ' checked.
        Assert.Throws(expected, Sub() Call New EvdeVik.CsetOrder().setOrder(folder))

        Assert.Equal({"DPD_Paketdaten.txt"}, Directory.GetFiles(folder).Select(AddressOf Path.GetFileName))
    End Sub

    ' A refused order and an error status stop with the service's own answer, and no file is written.
    <Theory>
    <InlineData("", "falsches Token", GetType(InvalidOperationException), "LOGIN_FAILED")>
    <InlineData("nowhere/", "EvdeVikStandIn", GetType(HttpRequestException), "404")>
    Public Sub StopsWithTheServiceAnswer(urlPath As String, token As String, expected As Type, answer As String)
        Dim lines = InputLines()
        lines(32) = token
        Dim folder = FolderWith(lines)
        Environment.SetEnvironmentVariable("DPD_CLOUD_URL", standIn.Url & urlPath)
        Try
            Assert.Contains(answer, Assert.Throws(expected, Sub() Call New EvdeVik.CsetOrder().setOrder(folder)).Message)
        Finally
            Environment.SetEnvironmentVariable("DPD_CLOUD_URL", standIn.Url)
        End Try

        Assert.Equal({"DPD_Paketdaten.txt"}, Directory.GetFiles(folder).Select(AddressOf Path.GetFileName))
    End Sub

    <Fact>
    Public Sub StopsWhenNoFolderIsGiven()
        ' Without a folder argument the run must end with a nonzero exit code and an
        ' IndexOutOfRangeException reported on standard error.
        Dim run = RunProgram("de_DE.UTF-8")

        Assert.NotEqual(0, run.ExitCode)
        Assert.Contains("IndexOutOfRangeException", run.Errors)
    End Sub

End Class
