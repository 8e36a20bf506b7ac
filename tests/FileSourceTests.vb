''' <summary>Beolvasás from a CSV or XML file.</summary>
Public Class FileSourceTests
    <Theory>
    <InlineData(frmGenXML.InvoiceDataSourceType.CSV, "tests/data/invoice.csv")>
    <InlineData(frmGenXML.InvoiceDataSourceType.XML, "tests/data/invoice.xml")>
    Public Sub LoadsThreeTablesAloneOnEachRead(source As frmGenXML.InvoiceDataSourceType, file As String)
        Using driver As New FormDriver
            driver.LoadFile(source, file)
            ' The second read of the same file must replace the three tables rather than add to
            ' them: appending would give 2, 4, 4 rows instead of 1, 2, 2.
            driver.LoadFile(source, file)
            Assert.Equal({1, 2, 2}, {driver.Grid(1).Rows.Count, driver.Grid(2).Rows.Count, driver.Grid(3).Rows.Count})
            Assert.Equal("Kenyér", driver.Grid(2).Rows(1)("linedescription"))
            Assert.True(driver.Control(Of Windows.Forms.Button)("GeneralButton").Enabled)
            Assert.Empty(driver.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub MissingFileOrLinesTableShowsMessage()
        Dim headerOnly As String = Path.GetTempFileName
        ' Only the first two lines of the sample CSV are kept, which is the file this test expects
        ' to lack the lines table.
        File.WriteAllLines(headerOnly, File.ReadAllLines(Path.Combine(FormDriver.Root, "tests", "data", "invoice.csv")).Take(2))
        Using driver As New FormDriver
            driver.LoadFile(frmGenXML.InvoiceDataSourceType.XML, "nincs-ilyen.xml")
            driver.LoadFile(frmGenXML.InvoiceDataSourceType.CSV, headerOnly)
            ' Each failed load adds one message, the missing XML file first, and General stays
            ' disabled after both.
            Assert.Equal(2, driver.Messages.Count)
            Assert.Contains("nincs-ilyen.xml", driver.Messages(0))
            Assert.False(driver.Control(Of Windows.Forms.Button)("GeneralButton").Enabled)
        End Using
    End Sub
End Class
