''' <summary>Beolvasás from MSSQL and SaveXML through the SQL Server stand-in.</summary>
Public Class SqlTests
    <Fact>
    Public Sub LoadsInvoiceAndGeneratesValidXml()
        Using driver As New FormDriver
            driver.Control(Of Windows.Forms.TextBox)("TextBox2").Text = "2021/000123"
            driver.Click("BeolvasButton_Click")
            ' Loads the same invoice twice. Row counts of 1, 2 and 2 after the second load show
            ' that reloading does not add rows to the grids.
            driver.Click("BeolvasButton_Click")
            Assert.Equal({1, 2, 2}, {driver.Grid(1).Rows.Count, driver.Grid(2).Rows.Count, driver.Grid(3).Rows.Count})
            driver.Click("GeneralButton_Click")
            ' The generated XML must validate against the configured XSD, and no message box may
            ' appear at any step.
            Assert.Equal("XML OK", Utils.XsdXmlStringSchemaValidate(driver.Text("RichTextBox2"), Utils.XSDFilePath))
            Assert.Empty(driver.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub UnknownInvoiceNumberShowsMessageAndLoadsNothing()
        Using driver As New FormDriver
            driver.Control(Of Windows.Forms.TextBox)("TextBox2").Text = "2021/999999"
            driver.Click("BeolvasButton_Click")
            ' An unknown number gives exactly one message naming it, leaves the grid unbound and
            ' keeps GeneralButton disabled, so nothing can be generated.
            Assert.Contains("2021/999999", driver.Messages.Single)
            Assert.Null(driver.Control(Of Windows.Forms.DataGridView)("DataGridView1").DataSource)
            Assert.False(driver.Control(Of Windows.Forms.Button)("GeneralButton").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordShowsErrorMessage()
        Dim config As String = Path.GetTempFileName
        ' Only the database password in the connection string changes. The first message must
        ' carry SQL Server's Login failed text, and the grid stays unbound.
        File.WriteAllText(config, File.ReadAllText(Path.Combine(FormDriver.Root, "src", "OnlineSzamla.config")).Replace("Password=Adatbazis123", "Password=rossz"))
        Using driver As New FormDriver(config)
            driver.Control(Of Windows.Forms.TextBox)("TextBox2").Text = "2021/000123"
            driver.Click("BeolvasButton_Click")
            Assert.Contains("Login failed", driver.Messages.First)
            Assert.Null(driver.Control(Of Windows.Forms.DataGridView)("DataGridView1").DataSource)
        End Using
    End Sub

    ''' <summary>
    ''' Runs with and without an XML declaration. Either way, the stored string must lose the
    ''' declaration and the xmlns attribute, and the operation is stored beside it.
    ''' </summary>
    <Theory>
    <InlineData("<?xml version=""1.0""?>")>
    <InlineData("")>
    Public Sub SaveXmlStoresInvoiceThroughInsertNavXml(declaration As String)
        Using driver As New FormDriver
            ' A new GUID as the invoice number tells this record apart from earlier inserts in the
            ' shared store.
            Dim requestId As String = Guid.NewGuid.ToString
            driver.Form.SaveXML(declaration + "<InvoiceData xmlns=""x""><invoiceNumber>" + requestId + "</invoiceNumber></InvoiceData>", "CREATE")
            ' The store file named by SQLSTUB_STORE holds one element per insert, and the last one
            ' is this call's record.
            Dim stored As XElement = XDocument.Load(Environment.GetEnvironmentVariable("SQLSTUB_STORE")).Root.Elements.Last
            Assert.Equal("<InvoiceData><invoiceNumber>" + requestId + "</invoiceNumber></InvoiceData>", stored.Element("XMLstring").Value)
            Assert.Equal("CREATE", stored.Element("operation").Value)
        End Using
    End Sub
End Class
