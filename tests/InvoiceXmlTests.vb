Imports System.Windows.Forms

''' <summary>Generálás, Ellenőrzés and Tárolás: the invoice XML from the loaded tables and the dictionary.</summary>
Public Class InvoiceXmlTests
    ''' <summary>
    ''' Loads the sample XML and may overwrite one cell of the first grid's table before clicking
    ''' General. The tests that pass a column therefore rely on generation reading the edited table,
    ''' not the file.
    ''' </summary>
    Private Shared Function Generate(driver As FormDriver, Optional column As String = Nothing, Optional value As String = Nothing) As String
        driver.LoadFile(frmGenXML.InvoiceDataSourceType.XML, "tests/data/invoice.xml")
        If column IsNot Nothing Then driver.Grid(1).Rows(0)(column) = value
        driver.Click("GeneralButton_Click")
        Return driver.Text("RichTextBox2")
    End Function

    <Fact>
    Public Sub TwoLinesTwoRatesValidateAndEnableSend()
        Using driver As New FormDriver
            Dim xml As XDocument = XDocument.Parse(Generate(driver))
            Assert.Equal(2, xml.Descendants.Count(Function(e) e.Name.LocalName = "line"))
            ' The rates are expected in this order, 27 percent before 5 percent, as the summaries
            ' appear in the generated XML.
            Assert.Equal({"0.27", "0.05"}, xml.Descendants.Where(Function(e) e.Name.LocalName = "summaryByVatRate").Select(Function(e) e.Descendants.First(Function(v) v.Name.LocalName = "vatPercentage").Value))
            Assert.Equal("NORMAL", xml.Descendants.First(Function(e) e.Name.LocalName = "invoiceCategory").Value)
            driver.Click("Button3_Click")
            ' Exactly one dialog, with the text "XML OK", must appear during validation for this
            ' to hold.
            Assert.Equal({"XML OK"}, driver.Messages)
            Assert.True(driver.Control(Of Button)("KuldesButton").Enabled)
        End Using
    End Sub

    <Theory>
    <InlineData("SZ", "SZÁMLA", False, "CREATE")>
    <InlineData("SS", "SZÁMLA", True, "STORNO")>
    <InlineData("SZ", "MÓDOSÍTÓ SZÁMLA", True, "MODIFY")>
    Public Sub OnlyStornoAndModifyFillReferences(mkod As String, title As String, references As Boolean, operation As String)
        Using driver As New FormDriver
            driver.LoadFile(frmGenXML.InvoiceDataSourceType.XML, "tests/data/invoice.xml")
            driver.Grid(1).Rows(0)("mkod") = mkod
            driver.Grid(1).Rows(0)("cszlatit") = title
            driver.Click("GeneralButton_Click")
            Dim xml As String = driver.Text("RichTextBox2")
            Assert.Equal(references, xml.Contains("<originalInvoiceNumber>2021/000100</originalInvoiceNumber>"))
            Assert.Equal(references, xml.Contains("<lineOperation>CREATE</lineOperation>"))
            ' Validates through Utils directly rather than Button3, so no dialog is added to
            ' Messages.
            Assert.Equal("XML OK", Utils.XsdXmlStringSchemaValidate(xml, Utils.XSDFilePath))
            ' Küldés sends the operation that the combo shows.
            Assert.Equal(operation, driver.Control(Of ComboBox)("OperationComboBox").Text)
        End Using
    End Sub

    <Theory>
    <InlineData("dkelt", "2021.13.45", "invoiceIssueDate")>
    <InlineData("csnev", "", "supplierName")>
    Public Sub BrokenValueGoesToMessagesTab(column As String, value As String, element As String)
        Using driver As New FormDriver
            ' One cell is broken before generation: an impossible date or an empty supplier name.
            Generate(driver, column, value)
            driver.Click("Button3_Click")
            ' A failed check must switch to TabPage3, name the offending element in RichTextBox3
            ' and leave Küldés disabled.
            Assert.Same(driver.Control(Of TabPage)("TabPage3"), driver.Control(Of TabControl)("TabControl1").SelectedTab)
            Assert.Contains(element, driver.Text("RichTextBox3"))
            Assert.False(driver.Control(Of Button)("KuldesButton").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub SaveWritesFileUnderInvoiceNumber()
        Using driver As New FormDriver
            Dim xml As String = Generate(driver)
            Dim folder As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString)
            Directory.CreateDirectory(folder)
            ' Instead of closing the dialog, the timer's handler clicks its first button whose
            ' text is "Save".
            driver.OnDialog = Sub(dialog) dialog.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
            driver.Control(Of SaveFileDialog)("SaveFileDialog1").InitialDirectory = folder
            driver.Click("TarolButton_Click")
            ' The slash in invoice number 2021/000123 becomes an underscore and the extension is
            ' .XML. TrimEnd drops trailing whitespace that the saved file may add.
            Assert.Equal(xml, File.ReadAllText(Path.Combine(folder, "2021_000123.XML")).TrimEnd)
        End Using
    End Sub
End Class
