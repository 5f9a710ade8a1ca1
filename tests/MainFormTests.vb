''' <summary>
''' Drives the converter's main form end to end: each test writes fixed-width input files into its
''' own temporary folder, lists them in the form's ListView and clicks the convert button. It then
''' checks each row's image index and the CSV written beside each input. The expected CSVs have a
''' semicolon-separated header, article numbers without spaces and quantities without leading zeros.
''' One test calls DataTable2CSV directly with another separator.
''' </summary>
Public Class MainFormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit creates a new instance for each test, so every test gets its own random folder, which
    ''' Dispose deletes recursively.
    ''' </summary>
    Private ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName

    ' Writes each input file, lists them as ButtonSelectFiles_Click does, presses "Dateien konvertieren"
    ' and returns each row's ImageIndex.
    Private Function Convert(ParamArray files() As String) As Integer()
        Using form As New AsciiToCsvConverter.MainForm
            form.Show()
            Dim list As ListView = CType(form.Controls("ListView"), ListView)
            ' Arguments come in pairs of file name and content, so an odd count fails at files(i +
            ' 1).
            For i As Integer = 0 To files.Length - 1 Step 2
                Dim input As String = Path.Combine(Folder, files(i))
                File.WriteAllText(input, files(i + 1))
                ' Every row starts at image index 0; after the click the tests expect 1 for a
                ' converted file and 2 for a failed one.
                list.Items.Add(input, 0)
            Next
            CType(form.Controls("ButtonConvertFiles"), Button).PerformClick()
            Return list.Items.Cast(Of ListViewItem).Select(Function(item) item.ImageIndex).ToArray()
        End Using
    End Function

    ' One fixed-width line: record type, article number padded to 20 characters, quantity.
    Private Function Record(articleNumber As String, quantity As String) As String
        Return "01" & articleNumber.PadRight(20) & quantity & vbCrLf
    End Function

    Private Function Csv(name As String) As String()
        Return File.ReadAllLines(Path.Combine(Folder, name))
    End Function

    <Fact>
    Public Sub ConvertsEachRecordAndAnEmptyFileToCsvBesideTheInput()
        Dim records As String = Record("AB 12", "00012") & Record("X1", "-0012") & Record("Y2", "+0007")
        Assert.Equal({1, 1}, Convert("a.asc", records, "empty.asc", ""))
        Assert.Equal({"Artikel-Nr.;Menge", "AB12;12", "X1; -12", "Y2;7"}, Csv("a.csv"))
        Assert.Equal({"Artikel-Nr.;Menge"}, Csv("empty.csv"))
    End Sub

    <Fact>
    Public Sub MarksAShortLineOrANonNumericQuantityAsFailedAndStillConvertsTheRest()
        ' A full record is 2 + 20 + 5 = 27 characters, but "0001" makes the first line only 26.
        Assert.Equal({2, 2, 1}, Convert("short.asc", Record("AB 12", "0001"),
                                        "text.asc", Record("AB 12", "00A12"),
                                        "good.asc", Record("AB 12", "00012")))
        Assert.False(File.Exists(Path.Combine(Folder, "short.csv")))
        Assert.False(File.Exists(Path.Combine(Folder, "text.csv")))
        Assert.Equal({"Artikel-Nr.;Menge", "AB12;12"}, Csv("good.csv"))

        ' Holding good.csv open without sharing makes rewriting it fail, yet the next file is
        ' still converted.
        Using locked As FileStream = File.Open(Path.Combine(Folder, "good.csv"), FileMode.Open, FileAccess.Read, FileShare.None)
            Assert.Equal({2, 1}, Convert("good.asc", Record("AB 12", "00012"), "next.asc", Record("CD", "00003")))
        End Using
        Assert.Equal({"Artikel-Nr.;Menge", "CD;3"}, Csv("next.csv"))
    End Sub

    <Fact>
    Public Sub DataTable2CSVWritesHeaderAndCellsWithSepChar()
        Dim table As New DataTable()
        table.Columns.Add("Name")
        table.Columns.Add("Wert")
        table.Rows.Add("+plus", "x")
        Using form As New AsciiToCsvConverter.MainForm
            form.DataTable2CSV(table, Path.Combine(Folder, "t.csv"), "|", True)
        End Using
        Assert.Equal({"Name|Wert", " +plus|x"}, Csv("t.csv"))
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(Folder, True)
    End Sub

End Class
