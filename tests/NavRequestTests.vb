Imports System.Windows.Forms

''' <summary>Küldés, Státusz and Lekérdezés through the NAV stand-in, and NAV's rules they rest on.</summary>
Public Class NavRequestTests
    ''' <summary>
    ''' Loads the sample invoice from XML, generates it and sends it. The transaction id is read
    ''' from TextBox1, which stays empty when the send fails, as WrongPasswordSendsNoInvoice
    ''' expects.
    ''' </summary>
    Private Shared Function SendInvoice(driver As FormDriver) As String
        driver.LoadFile(frmGenXML.InvoiceDataSourceType.XML, "tests/data/invoice.xml")
        driver.Click("GeneralButton_Click")
        driver.Click("Button1_Click")
        Return driver.Text("TextBox1")
    End Function

    ''' <summary>
    ''' Joins the Value of every message item bound to DataGridView1 with line feeds, so that one
    ''' Contains can search all messages. The cast requires the grid source to be a CStringItem
    ''' array.
    ''' </summary>
    Private Shared Function Messages(driver As FormDriver) As String
        Return String.Join(vbLf, CType(driver.Control(Of DataGridView)("DataGridView1").DataSource, CStringItem()).Select(Function(i) i.Value))
    End Function

    <Fact>
    Public Sub SendGivesTransactionId()
        Using driver As New FormDriver
            ' NAV transaction ids are 16 characters of digits and capital letters, and the request
            ' shown in RichTextBox3 must be a CREATE operation.
            Assert.Matches("^[0-9A-Z]{16}$", SendInvoice(driver))
            Assert.Contains("<invoiceOperation>CREATE</invoiceOperation>", driver.Text("RichTextBox3"))
        End Using
    End Sub

    <Fact>
    Public Sub StatusShowsProcessingResult()
        Using driver As New FormDriver
            Dim transactionId As String = SendInvoice(driver)
            ' The status request in RichTextBox3 must carry the transaction id from the preceding
            ' send, and the response in RichTextBox4 must report DONE.
            driver.Click("StatusButton_Click")
            Assert.Contains("<transactionId>" + transactionId, driver.Text("RichTextBox3"))
            Assert.Contains("<invoiceStatus>DONE</invoiceStatus>", driver.Text("RichTextBox4"))
        End Using
    End Sub

    <Fact>
    Public Sub QueryShowsSentInvoiceAndAuditData()
        Using driver As New FormDriver
            Dim transactionId As String = SendInvoice(driver)
            driver.Control(Of TextBox)("TextBox3").Text = "2021/000123"
            driver.Click("LekerdezButton_Click")
            ' The invoice XML that the query shows in RichTextBox2 must equal the copy written to
            ' szamla.xml in the temp folder. Trimming ignores only surrounding whitespace.
            Dim saved As String = File.ReadAllText(Path.Combine(Path.GetTempPath, "szamla.xml"))
            Assert.Equal(driver.Text("RichTextBox2").Trim, saved.Trim)
            ' The returned audit data, listed among the messages, must name the transaction id of
            ' the send.
            Assert.Contains(transactionId, Messages(driver))
        End Using
    End Sub

    <Fact>
    Public Sub QueryWithoutInvoiceNumberShowsSchemaError()
        Using driver As New FormDriver
            ' With TextBox3 left empty, the query goes out without an invoice number, and the
            ' response is expected to report SCHEMA_VIOLATION.
            driver.Click("LekerdezButton_Click")
            Assert.Contains("SCHEMA_VIOLATION", Messages(driver))
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordSendsNoInvoice()
        Dim config As String = Path.GetTempFileName
        ' Copies the config to a temp file with only the NAV password changed. The token exchange
        ' is then refused with INVALID_SECURITY_USER, no transaction id appears, and RichTextBox3
        ' holds the TokenExchangeRequest.
        File.WriteAllText(config, File.ReadAllText(Path.Combine(FormDriver.Root, "src", "OnlineSzamla.config")).Replace("<password>Jelszo123<", "<password>rossz<"))
        Using driver As New FormDriver(config)
            Assert.Equal("", SendInvoice(driver))
            Assert.Contains("INVALID_SECURITY_USER", driver.Text("RichTextBox4"))
            Assert.Contains("<TokenExchangeRequest", driver.Text("RichTextBox3"))
        End Using
    End Sub

    <Fact>
    Public Sub SignatureFollowsNavSample()
        Dim sample As XDocument = XDocument.Load(Path.Combine(FormDriver.Root, "..", "shared", "nav-samples", "tokenExchange.xml"))
        Dim common As XNamespace = "http://schemas.nav.gov.hu/NTCA/1.0/common"
        ' The signed text is the sample's requestId followed by two fixed strings. Its SHA3-512
        ' hex must equal the sample's requestSignature, and because the comparison is exact, the
        ' hex case must match too.
        Dim signed As String = sample.Descendants(common + "requestId").First.Value + "20190911105531" + "ac-ac3a-7f661bff7d342N43CYX4U9FG"
        Assert.Equal(sample.Descendants(common + "requestSignature").First.Value, Utils.HashHex("SHA3-512", signed))
    End Sub
End Class
