' Loads one invoice into a three-table DataSet and turns it into invoice XML. The tables are
' header, lines and VAT summary, and they can come from SQL Server, a Visual FoxPro folder, a CSV
' file or DataSet XML. The invoice XML is built through a dictionary file chosen in
' SzotarComboBox. The buttons run in order: read (BeolvasButton), generate (GeneralButton), check
' against the schema (EllenorButton), then send (KuldesButton), and each step enables the next.
' Sending first runs a token exchange and stops if no token comes back; the returned transaction
' id goes into TextBox1, where the status query reads it. Outgoing request XML is shown in
' RichTextBox3 and responses in RichTextBox4.
Imports System.Data.OleDb
Imports System.Xml
Imports System.IO
Imports System.Xml.Schema
Imports System.Xml.Serialization

Imports System.Data.SqlClient

Public Class frmGenXML

    ''' <summary>
    ''' The three invoice tables. ShowInvoiceTables points these at ds.Tables(0) to (2), while
    ''' GetVFPInvoice fills fresh tables and adds them to ds.
    ''' </summary>
    Dim dtSzamla As New DataTable()
    Dim dtTetel As New DataTable()
    Dim dtAfa As New DataTable()
    ''' <summary>
    ''' Holds the invoice that GeneralButton_Click converts. Each loader clears it first, so tables
    ''' from an earlier invoice never remain.
    ''' </summary>
    Dim ds As New DataSet()
    ''' <summary>
    ''' The szamla id found by GetSQLInvoice; 0 means no invoice was found.
    ''' </summary>
    Dim m_id As Integer = 0
    Dim currentszla As New InvoiceData
    Dim settings As AppSettings
    ''' <summary>
    ''' Folder of the FoxPro data and of OnlineSzamla.config when the form is opened directly with a
    ''' path. It is concatenated without a separator, so it must end with one. Empty means the
    ''' default settings are used.
    ''' </summary>
    Dim datapath As String = String.Empty
    ''' <summary>
    ''' The declared order matters: fillDatasSources adds the names in this order, so a combo index
    ''' equals the enum value, and the Select in BeolvasButton_Click relies on that.
    ''' </summary>
    Public Enum InvoiceDataSourceType
        MSSQL
        VFP
        CSV
        XML
    End Enum
    Dim _SQLconnection As SqlConnection
    Public ReadOnly Property Connection() As SqlConnection
        Get
            ' Each read returns a new, unopened connection on the settings' connection string. Every
            ' command built by CMD therefore owns its own connection, and the caller must open and
            ' close it.
            Return New System.Data.SqlClient.SqlConnection(My.Settings.OnlineSzamlaSettings.connectionString)
        End Get
    End Property

    Dim _invoiceDataSource As InvoiceDataSourceType
    Public WriteOnly Property invoiceDataSource() As InvoiceDataSourceType
        Set(value As InvoiceDataSourceType)
            _invoiceDataSource = value
        End Set
    End Property
    ''' <summary>
    ''' Folder searched for "*_dict.xml" dictionaries. File names are built by plain concatenation,
    ''' so the value must end with a backslash.
    ''' </summary>
    Dim _invoiceDefsPath As String = "C:\XML\"

    Public WriteOnly Property invoiceDefsPath() As String
        Set(value As String)
            _invoiceDefsPath = value
        End Set
    End Property
    ''' <summary>
    ''' Default constructor: fills the source combo and starts on MSSQL.
    ''' </summary>
    Public Sub New()

        InitializeComponent()
        fillDatasSources()
        _invoiceDataSource = InvoiceDataSourceType.MSSQL
    End Sub
    ''' <summary>
    ''' Adds the enum names by their numeric value 0..n-1, so index d shows the name of value d;
    ''' then selects MSSQL.
    ''' </summary>
    Private Sub fillDatasSources()
        DataSourceComboBox.Items.Clear()
        For d As Integer = 0 To [Enum].GetNames(GetType(InvoiceDataSourceType)).Length - 1
            DataSourceComboBox.Items.Add([Enum].GetName(GetType(InvoiceDataSourceType), d))
        Next
        DataSourceComboBox.SelectedIndex = 0
    End Sub
    Public Sub New(ByVal csorszam As String)
        InitializeComponent()
        TextBox2.Text = csorszam
    End Sub
    ''' <summary>
    ''' Direct call with an invoice number and data folder: the form starts on the FoxPro source,
    ''' reading from path.
    ''' </summary>
    Public Sub New(ByVal csorszam As String, ByVal path As String)
        InitializeComponent()
        TextBox2.Text = csorszam
        datapath = path
        _invoiceDataSource = InvoiceDataSourceType.VFP
        DataSourceComboBox.SelectedIndex = _invoiceDataSource
    End Sub

    ''' <summary>
    ''' TabPage2 is removed at load and added back by GeneralButton_Click, so the XML tab only
    ''' appears after generation. With no dictionary the combo is disabled, and ShowInvoiceTables
    ''' keeps GeneralButton off.
    ''' </summary>
    Private Sub frmGenXML_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        OperationComboBox.SelectedIndex = 0
        getInvoicedefs(_invoiceDefsPath)
        If SzotarComboBox.Items.Count = 0 Then
            SzotarComboBox.Enabled = False
        Else
            SzotarComboBox.SelectedIndex = 0
        End If


        SplitContainer1.SplitterDistance = 120
        TabControl1.TabPages.Remove(Me.TabPage2)

        If Utils.tesztUsed Then
            Me.Text = Me.Text + " - [Teszt üzemben]"
        End If
    End Sub
    ''' <summary>
    ''' Lists each dictionary by its name without extension, e.g. abc_dict.xml shows as abc_dict.
    ''' GeneralButton_Click adds ".xml" back to this name. Directory.GetFiles throws if the folder
    ''' does not exist.
    ''' </summary>
    Private Sub getInvoicedefs(ByVal filepath As String)
        For Each filename As String In Directory.GetFiles(filepath, "*_dict.xml")
            SzotarComboBox.Items.Add(Path.GetFileNameWithoutExtension(filename))

        Next


    End Sub


    ''' <summary>
    ''' Works in two steps: it looks up the szamla id for the number in TextBox2, then runs
    ''' get_invoice_datas with that id and number. The procedure's result sets fill ds as separate
    ''' tables, taken in order by ShowInvoiceTables.
    ''' </summary>
    Private Sub GetSQLInvoice()
        Dim selectStr As String = String.Empty
        selectStr = "Select id from szamla where csorszam = @csorszam"
        Dim sqlCmd As SqlCommand
        Dim pars() As SqlParameter
        ds.Tables.Clear()
        m_id = 0

        Try
            sqlCmd = CMD(selectStr, CommandType.Text, Nothing)
            sqlCmd.Parameters.AddWithValue("@csorszam", TextBox2.Text.Trim)
            sqlCmd.Connection.Open()
            ' With no matching row ExecuteScalar gives Nothing rather than DBNull, and assigning
            ' it leaves m_id at 0, so the "Nincs ilyen számla" check below catches both cases.
            If IsDBNull(sqlCmd.ExecuteScalar) Then
            Else
                m_id = sqlCmd.ExecuteScalar
            End If

        Catch ex As Exception
            MessageBox.Show("Message: " & ex.Message & vbNewLine & _
                    "Error Source: " & ex.Source & vbNewLine & _
                    "Location: " & ex.TargetSite.ToString & vbNewLine & _
                    "Error Stack Trace: " & ex.StackTrace, _
                    "Exception Information", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)
            ' A failed lookup ends here, so the stored procedure is never run with a stale id.
            Return
        Finally
            Try
                sqlCmd.Connection.Close()
            Catch ex As Exception

            End Try

        End Try
        ' Reached with 0 when the number is unknown or the id column was NULL.
        If m_id = 0 Then
            MessageBox.Show("Nincs ilyen számla: " & TextBox2.Text.Trim, "Exception Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End If

        ReDim pars(1)
        pars(0) = New SqlParameter("@id", SqlDbType.Int)
        pars(0).Value = m_id
        pars(1) = New SqlParameter("@szamlaszam", SqlDbType.VarChar)
        pars(1).Value = TextBox2.Text.Trim


        ' CMD gives the command its own new connection, which is opened and closed around Fill
        ' below.
        sqlCmd = CMD("get_invoice_datas", CommandType.StoredProcedure, pars)
        Dim dataadapter As New SqlDataAdapter(sqlCmd)

        Try
            sqlCmd.Connection.Open()

            ' Each result set becomes its own table, added to ds in order (Table, Table1, Table2).
            dataadapter.Fill(ds)
            ShowInvoiceTables()
        Catch ex As Exception
            MessageBox.Show("Message: " & ex.Message & vbNewLine & _
                    "Error Source: " & ex.Source & vbNewLine & _
                    "Location: " & ex.TargetSite.ToString & vbNewLine & _
                    "Error Stack Trace: " & ex.StackTrace, _
                    "Exception Information", _
                    MessageBoxButtons.OK, _
                    MessageBoxIcon.Error)

        Finally
            Try
                sqlCmd.Connection.Close()
            Catch ex As Exception

            End Try

        End Try
    End Sub
    Private Sub ShowInvoiceTables()
        ' The stored procedure, the CSV and the XML file must give three tables in this order:
        ' header, lines, VAT summary.
        dtSzamla = ds.Tables(0)
        dtTetel = ds.Tables(1)
        dtAfa = ds.Tables(2)

        DataGridView1.DataSource = ds.Tables(0)
        DataGridView2.DataSource = ds.Tables(1)
        DataGridView3.DataSource = ds.Tables(2)
        ' Generation needs a dictionary, so with none listed the button stays disabled even after
        ' a successful read. With fewer than three tables, the indexing above throws to the
        ' caller's handler.
        GeneralButton.Enabled = SzotarComboBox.Items.Count > 0
    End Sub
    ''' <summary>
    ''' Runs three parameterised queries against the FoxPro folder through one adapter: header,
    ''' lines and VAT summary. Fill opens and closes the connection itself. The OLE DB "?"
    ''' placeholders are bound by position, so the parameter name passed is not used.
    ''' </summary>
    Private Sub GetVFPInvoice(csorszam As String)
        Dim connection As New System.Data.OleDb.OleDbConnection("Provider=VFPOLEDB;Data Source=" + datapath + ";")
        ds.Tables.Clear()
        dtSzamla = New DataTable()
        dtTetel = New DataTable()
        dtAfa = New DataTable()
        Dim selectStr As String = String.Empty

        ' Every sajat row is combined with the matching szamla row. The tax-number fields are cut
        ' into parts by character position.
        selectStr = "select szamla.*, sajat.* , "
        selectStr += "left(csadoszam,8) AS cstaxpayerid, substr(csadoszam,10,1) AS cstaxvatcode, right(csadoszam,2) as cstaxcountrycode,"
        selectStr += "left(cadoszam,8) AS cvtaxpayerid, substr(cadoszam,9,1) AS cvtaxvatcode, right(cadoszam,2) as cvtaxcountrycode, "
        selectStr += " 'HU' AS countrycode, 'HU' AS cscountrycode, 'DOMESTIC' as customervatstatus, "
        ' cdeviza is compared with the padded value 'Ft '. On a match, currencycode is HUF and
        ' gross, net and VAT come from the HUF columns osszeg and aossz. Otherwise the stored
        ' currency code is used with deviza and devizaafa. Example: osszeg 1270 and aossz 270 give
        ' invoicegrossamount 1270 and invoicenetamount 1000. The …HUF columns always use osszeg
        ' and aossz.
        selectStr += " IIF(cdeviza='Ft ','HUF',cdeviza) as currencycode, "
        selectStr += "  IIF(cdeviza='Ft ',szamla.osszeg, szamla.deviza) as invoicegrossamount, "
        selectStr += "  szamla.osszeg AS invoicegrossamountHUF,  "
        selectStr += "  aossz AS ftafa,  "
        selectStr += " IIF(cdeviza='Ft ',szamla.osszeg-szamla.aossz, szamla.deviza-szamla.devizaafa) as invoicenetamount, "
        selectStr += " szamla.osszeg-szamla.aossz AS  invoicenetamountHUF, "
        selectStr += " IIF(cdeviza='Ft ',szamla.aossz, szamla.devizaafa) as invoicevatamount, "
        selectStr += " szamla.aossz as invoicevatamountHUF "
        selectStr += "from szamla, sajat "
        selectStr += "  where szamla.csorszam = ?"

        Dim oleDbCommand As New System.Data.OleDb.OleDbCommand(selectStr, connection)
        oleDbCommand.Parameters.AddWithValue("csorszam", csorszam)
        Dim adapter As New System.Data.OleDb.OleDbDataAdapter(oleDbCommand)
        adapter.Fill(dtSzamla)

        ' The line query converts the stored rate into a fraction rounded to two places, e.g. 27
        ' becomes 0.27. It marks a line as an advance when ccikksz is 'ELŐLEG'. The unit comes
        ' through egyseg and nav_unit with left joins, so a line without a unit match still
        ' appears with a null unitofmeasure.
        selectStr = "select tetel.*, ROUND(afakulcs.kulcs/100,2) AS tetelkulcs, left(mtetelnev,250) as linedescription, "
        selectStr += " nmenny as mennyiseg, cegyseg as egyseg,"
        selectStr += " nertek as lineNetAmountHUF,"
        selectStr += " nafaertek as lineVatAmountHUF,"
        selectStr += " nfizet as lineGrossAmountNormalHUF,"
        selectStr += "IIF(ccikksz='ELŐLEG', .T., .F.) as advanceindicator,"
        selectStr += ".T. AS lineexpressionindicator, nav_unit.navenum AS unitofmeasure "
        selectStr += "FROM tetel LEFT OUTER JOIN "
        selectStr += "[afakulcs] ON tetel.nafa = afakulcs.id "
        selectStr += "left outer join egyseg on egyseg.egyseg = tetel.cegyseg "
        selectStr += "left join nav_unit on egyseg.nav_ertek = nav_unit.ertek "
        selectStr += "  where tetel.csorszam = ?"
        adapter.SelectCommand = New System.Data.OleDb.OleDbCommand(selectStr, connection)
        adapter.SelectCommand.Parameters.AddWithValue("csorszam", csorszam)
        adapter.Fill(dtTetel)

        ' meg kell feleltetni az ÁFA kulcsokat a NAV és az oprendszer által
        For Each row As DataRow In dtTetel.Rows
            ' The order of the two tests matters. A 6 becomes 3 and the next test sees 3, so it
            ' stays 3. A 7 becomes 6 only after the 6 test has passed. This changes only the rows
            ' held in dtTetel, not the database or the summary query below.
            If CInt(row("nafa")) = 6 Then row("nafa") = 3
            If CInt(row("nafa")) = 7 Then row("nafa") = 6
        Next

        ' The summary query reads the code from afakulcs.navid instead of the remapped nafa. It
        ' sums net, VAT and gross per rate, so two lines at the same rate give one row.
        selectStr = "SELECT tetel.csorszam, afakulcs.navid as nafa, SUM(tetel.nertek) AS afaalap, SUM(tetel.nafaertek) AS afaertek, SUM(tetel.nfizet) AS nfizet, "
        selectStr += " SUM(tetel.nertek) AS vatratenetamounthuf, "
        selectStr += " SUM(tetel.nafaertek) AS vatratevatamounthuf, "
        selectStr += " ROUND(afakulcs.kulcs/100,2) AS kulcs, afakulcs.megnevezes "
        selectStr += "FROM tetel LEFT OUTER JOIN "
        selectStr += "[afakulcs] ON tetel.nafa = afakulcs.id "
        selectStr += "  where tetel.csorszam = ?"
        selectStr += " GROUP BY tetel.csorszam, afakulcs.navid, afakulcs. kulcs, afakulcs.megnevezes "
        adapter.SelectCommand = New System.Data.OleDb.OleDbCommand(selectStr, connection)
        adapter.SelectCommand.Parameters.AddWithValue("csorszam", csorszam)
        adapter.Fill(dtAfa)

        ' Added in header, lines, summary order, the layout GeneralButton_Click and
        ' ShowInvoiceTables expect.
        ds.Tables.Add(dtSzamla)
        ds.Tables.Add(dtTetel)
        ds.Tables.Add(dtAfa)

        DataGridView1.DataSource = dtSzamla
        DataGridView2.DataSource = dtTetel
        DataGridView3.DataSource = dtAfa

        GeneralButton.Enabled = SzotarComboBox.Items.Count > 0
    End Sub
    ''' <summary>
    ''' Reads the chosen CSV file: the three tables one after the other, each starting with its
    ''' row of column names and ending at an empty line, fields separated by ";".
    ''' </summary>
    Private Sub GetCSVInvoice()
        Try
            ds.Tables.Clear()
            ' The whole text is trimmed and cut at each empty or whitespace-only line. For
            ' example, "a;b", "1;2", an empty line, "c", "3" give two blocks: columns a and b with
            ' row 1;2, then column c with row 3.
            For Each block As String In System.Text.RegularExpressions.Regex.Split(File.ReadAllText(OpenFileDialog1.FileName).Trim, "\r?\n\s*\r?\n")
                Dim table As DataTable = ds.Tables.Add()
                Using parser As New FileIO.TextFieldParser(New StringReader(block))
                    parser.SetDelimiters(";")
                    ' The first record names the columns. A repeated name makes Columns.Add throw,
                    ' which the handler below reports.
                    For Each name As String In parser.ReadFields()
                        table.Columns.Add(name)
                    Next
                    While Not parser.EndOfData
                        ' Every field is added as a string, so all CSV columns are text columns.
                        table.Rows.Add(parser.ReadFields())
                    End While
                End Using
            Next
            ShowInvoiceTables()
        Catch ex As Exception
            MessageBox.Show("Message: " & ex.Message, "Exception Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    ''' <summary>Reads the chosen file as DataSet XML: header, lines and VAT summary.</summary>
    Private Sub GetXMLInvoice()
        Try
            ds.Tables.Clear()
            ' ReadXml infers the tables from the file. They must appear in header, lines, VAT
            ' summary order for the fixed indexes in ShowInvoiceTables.
            ds.ReadXml(OpenFileDialog1.FileName)
            ShowInvoiceTables()
        Catch ex As Exception
            MessageBox.Show("Message: " & ex.Message, "Exception Information", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub DataSourceComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DataSourceComboBox.SelectedIndexChanged
        ' Enables the file picker only for CSV (2) and XML (3), the values at or above CSV.
        FileButton.Enabled = DataSourceComboBox.SelectedIndex >= InvoiceDataSourceType.CSV
    End Sub
    Private Sub FileButton_Click(sender As Object, e As EventArgs) Handles FileButton.Click
        ' The chosen file is shown in RichTextBox1. GetCSVInvoice and GetXMLInvoice later read
        ' OpenFileDialog1.FileName, so the file picked here is the one read.
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then LoadFile(OpenFileDialog1.FileName)
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        ' Reading needs an invoice number, even for the file sources, which do not use it.
        BeolvasButton.Enabled = Not String.IsNullOrEmpty(sender.text)
    End Sub
    Private Sub BeolvasButton_Click(sender As Object, e As EventArgs) Handles BeolvasButton.Click
        ' Disabled first, so a failed read never leaves generation enabled on the old tables. Each
        ' loader turns it back on after success.
        GeneralButton.Enabled = False
        Select Case DataSourceComboBox.SelectedIndex
            Case InvoiceDataSourceType.MSSQL
                GetSQLInvoice()
            Case InvoiceDataSourceType.VFP
                GetVFPInvoice(TextBox2.Text)
            Case InvoiceDataSourceType.CSV
                GetCSVInvoice()
            Case Else
                GetXMLInvoice()
        End Select
    End Sub

    ''' <summary>
    ''' Reads only the first header row, so ds.Tables(0) must have a row and contain the mkod and
    ''' cszlatit columns. STORNO is chosen when mkod is "SS". MODIFY is chosen when the upper-cased
    ''' title contains MÓDOSÍTÓ, and it wins when both hold because it is tested last. Otherwise the
    ''' operation stays CREATE.
    ''' </summary>
    Private Sub GeneralButton_Click(sender As Object, e As EventArgs) Handles GeneralButton.Click
        Dim operation As ManageInvoiceOperationType = ManageInvoiceOperationType.CREATE
        If ds.Tables(0).Rows(0).Item("mkod") = "SS" Then
            operation = ManageInvoiceOperationType.STORNO
        End If
        If ds.Tables(0).Rows(0).Item("cszlatit").ToString.ToUpper.Contains("MÓDOSÍTÓ") Then
            operation = ManageInvoiceOperationType.MODIFY
        End If


        If Not TabControl1.TabPages.Contains(Me.TabPage2) Then
            TabControl1.TabPages.Add(Me.TabPage2)
        End If

        TabControl1.SelectedTab = Me.TabPage2


        ' Rebuilds the file name listed by getInvoicedefs, e.g. "C:\XML\" + "abc_dict" + ".xml"
        ' gives C:\XML\abc_dict.xml.
        currentszla.LoadInvoiceDictionary(_invoiceDefsPath + SzotarComboBox.Text + ".xml")

        RichTextBox2.Text = currentszla.CreateInvoiceXML(ds, operation)
        ' Küldés sends the combo's operation, so it shows the one of the generated XML.
        OperationComboBox.SelectedIndex = operation
        ' Storing and schema checking become possible only once XML exists; sending waits for a
        ' passed check.
        TarolButton.Enabled = True
        EllenorButton.Enabled = True

    End Sub

    Private Sub TarolButton_Click(sender As Object, e As EventArgs) Handles TarolButton.Click
        SaveFileDialog1.Filter = "XML fájl|*.xml"
        SaveFileDialog1.Title = "Számla XML fájl mentése"
        ' Suggests the invoice number as the file name, with "/" replaced since it cannot appear
        ' in a name. For example, ab/12 becomes AB_12.XML.
        SaveFileDialog1.FileName = Me.TextBox2.Text.Trim.Replace("/", "_").ToUpper + ".XML"
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Dim sw As StreamWriter
            ' False means an existing file is overwritten, not appended to.
            sw = My.Computer.FileSystem.OpenTextFileWriter(SaveFileDialog1.FileName, False)
            sw.WriteLine(Me.RichTextBox2.Text)

            sw.Close()
        End If

    End Sub
    Private Sub LoadFile(filename As String)
        RichTextBox1.Text = File.ReadAllText(filename)
    End Sub

    ''' <summary>
    ''' Opens the viewer on the selected dictionary, or on an empty name when none is listed.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs)
        Dim filename As String = String.Empty
        If SzotarComboBox.Items.Count > 0 Then
            filename = _invoiceDefsPath + SzotarComboBox.Text + ".xml"
        End If
        UIUtils.ShowViewer(filename)
    End Sub


    Private Sub SplitContainer1_Panel1_Paint(sender As Object, e As PaintEventArgs) Handles SplitContainer1.Panel1.Paint

    End Sub

    ''' <summary>
    ''' Initparams runs before and after the settings dialog, so values edited in the dialog are
    ''' loaded again at once. With a data folder, OnlineSzamla.config in that folder is used.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        If String.IsNullOrEmpty(datapath) Then
            Utils.Initparams()
            UIUtils.Settings("")
            Utils.Initparams()
        Else 'direct call
            Utils.Initparams(datapath + "OnlineSzamla.config")
            UIUtils.Settings(datapath + "OnlineSzamla.config")
            Utils.Initparams(datapath + "OnlineSzamla.config")
        End If

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles EllenorButton.Click
        Dim result As String

        ' Only the exact text "XML OK" counts as valid. Any other text is shown as the error list
        ' on TabPage3 and leaves sending disabled.
        result = Utils.XsdXmlStringSchemaValidate(RichTextBox2.Text, Utils.XSDFilePath)
        If result = "XML OK" Then
            MessageBox.Show(result)
            KuldesButton.Enabled = True
        Else
            If Not TabControl1.TabPages.Contains(Me.TabPage3) Then
                TabControl1.TabPages.Add(Me.TabPage3)
            End If
            RichTextBox3.Text = result
            TabControl1.SelectedTab = Me.TabPage3

        End If
    End Sub

    ''' <summary>
    ''' The operation comes from OperationComboBox, whose index is cast to the enum.
    ''' GeneralButton_Click sets it, and the user may change it before sending.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles KuldesButton.Click
        If Not TabControl1.TabPages.Contains(Me.TabPage3) Then
            TabControl1.TabPages.Add(Me.TabPage3)
        End If
        TabControl1.SelectedTab = Me.TabPage3
        manageInvoice(RichTextBox2.Text, OperationComboBox.SelectedIndex)
        StatusButton.Enabled = True
    End Sub
    ''' <summary>
    ''' A fresh exchange token is requested for every send. tokenExchange has already shown the
    ''' error response when it returns no token, so this method only stops. The request display then
    ''' replaces the token request in RichTextBox3.
    ''' </summary>
    Private Sub manageInvoice(XMLString As String, operation As ManageInvoiceOperationType)
        'First: tokenexchange!
        Dim exchangeToken As String = tokenExchange()

        If String.IsNullOrEmpty(exchangeToken) Then
            Return
        End If 'invalid exchange token. 
        'second: manageInvoiceRequest!

        Dim request As New SzlaManageInvoiceRequest()
        request.AddSzamlaXML(XMLString, operation, False)
        request.exchangeToken = exchangeToken
        Dim requeststring As String = request.GenXML
        RichTextBox3.Text = Utils.PrettyXML(requeststring)

        request.Send(requeststring)
        ' A non-empty response counts as success. Its transaction id goes into TextBox1, where
        ' StatusButton_Click reads it. Otherwise the error response is shown instead.
        If Not String.IsNullOrEmpty(request.response) Then
            Dim responsedoc As XDocument = XDocument.Parse(request.response)
            RichTextBox4.Text = responsedoc.ToString

            TextBox1.Text = request.Transaction.transactionId

        Else
            Dim responsedoc As XDocument = XDocument.Parse(request.errorresponse)
            RichTextBox4.Text = responsedoc.ToString
        End If

    End Sub

    ''' <summary>
    ''' Builds and sends a status query for one transaction id, showing the request and the
    ''' response. Any exception, including a parse of an empty response, is caught and shown as a
    ''' message.
    ''' </summary>
    Private Sub queryInvoiceStatus(tranzakcioID As String)
        Try
            Dim QueryStatus As New SzlaQueryTransactionStatus
            QueryStatus.SetTransactionID(tranzakcioID)
            Dim requeststring As String = QueryStatus.GenXML
            Dim xdoc As XDocument = XDocument.Parse(requeststring)
            RichTextBox3.Text = xdoc.ToString

            QueryStatus.Send(requeststring)
            If Not String.IsNullOrEmpty(QueryStatus.response) Then
                Dim responsedoc As XDocument = XDocument.Parse(QueryStatus.response)
                RichTextBox4.Text = responsedoc.ToString
                If QueryStatus.InvoiceStatus.result.funcCode = FunctionCodeType.OK Then
                    If QueryStatus.InvoiceStatus.result.message IsNot Nothing Then

                    End If
                    If QueryStatus.InvoiceStatus.processingResults IsNot Nothing Then

                    End If

                End If
            Else
                Dim responsedoc As XDocument = XDocument.Parse(QueryStatus.errorresponse)
                RichTextBox4.Text = responsedoc.ToString
            End If


        Catch fex As Exception
            MessageBox.Show(fex.Message, "Helyi hibaüzenet InvoiceQueryRequest", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Returns the decoded exchange token, or Nothing when the service sent no response. It also
    ''' binds the token to DataGridView1, which replaces the invoice header grid.
    ''' </summary>
    Private Function tokenExchange() As String
        Dim TokenexchangeRequest As New SzlaTokenExchangeRequest
        Dim requeststring As String = TokenexchangeRequest.GenXML
        Dim xdoc As XDocument = XDocument.Parse(requeststring)
        RichTextBox3.Text = xdoc.ToString

        TokenexchangeRequest.Send(requeststring)
        If Not String.IsNullOrEmpty(TokenexchangeRequest.response) Then
            Dim responsedoc As XDocument = XDocument.Parse(TokenexchangeRequest.response)
            RichTextBox4.Text = responsedoc.ToString

            Dim rows As CStringItem() = {New CStringItem(TokenexchangeRequest.decodedExchangeToken)}
            DataGridView1.DataSource = rows
            Return TokenexchangeRequest.decodedExchangeToken
        Else
            Dim Nicedoc As XDocument = XDocument.Parse(TokenexchangeRequest.errorresponse)
            RichTextBox4.Text = Nicedoc.ToString
            Return Nothing
        End If

    End Function

    ''' <summary>
    ''' Queries an outbound invoice by the number in TextBox3. The returned invoice XML is written
    ''' over szamla.xml in the temporary folder. Four audit values are then shown in DataGridView1:
    ''' user, insert date, transaction id and source name.
    ''' </summary>
    Private Sub QueryInvoiceadata()
        Dim Query As New SzlaQueryInvoiceDataRequest
        Utils.SetPropertyEx(Query, "invoiceNumberQuery.invoiceNumber", TextBox3.Text.Trim, True)
        Utils.SetPropertyEx(Query, "invoiceNumberQuery.invoiceDirection", InvoiceDirectionType.OUTBOUND, True)

        Dim requeststring As String = Query.GenXML
        Dim xdoc As XDocument = XDocument.Parse(requeststring)
        RichTextBox3.Text = xdoc.ToString

        Query.Send(requeststring)
        If Not String.IsNullOrEmpty(Query.response) Then
            Dim responsedoc As XDocument = XDocument.Parse(Query.response)
            RichTextBox4.Text = responsedoc.ToString
            ' Stays Nothing when the response has no invoice data, so the grid update below is
            ' skipped.
            Dim myinvoicedata As InvoiceDataResultType
            If Query.InvoiceData IsNot Nothing Then

                Dim sw As StreamWriter
                sw = My.Computer.FileSystem.OpenTextFileWriter(My.Computer.FileSystem.SpecialDirectories.Temp + "\szamla.xml", False)
                sw.WriteLine(Query.invoiceXML)
                sw.Close()
                myinvoicedata = Query.InvoiceData.invoiceDataResult
            End If
            If myinvoicedata IsNot Nothing Then

                Dim rows As CStringItem() = {New CStringItem(myinvoicedata.auditData.insCusUser), _
                                           New CStringItem(myinvoicedata.auditData.insdate), New CStringItem(myinvoicedata.auditData.transactionId), _
                                           New CStringItem((System.Enum.GetName(GetType(SourceType), myinvoicedata.auditData.source)))}
                DataGridView1.DataSource = rows
            End If

        Else
            Dim Nicedoc As XDocument = XDocument.Parse(Query.errorresponse)
            RichTextBox4.Text = Nicedoc.ToString
            ' On failure the grid lists the error messages extracted from the query.
            DataGridView1.DataSource = Utils.writeErrorMessages(Query)
        End If

    End Sub

    Private Sub StatusButton_Click(sender As Object, e As EventArgs) Handles StatusButton.Click
        If Not TabControl1.TabPages.Contains(Me.TabPage3) Then
            TabControl1.TabPages.Add(Me.TabPage3)
        End If
        TabControl1.SelectedTab = Me.TabPage3
        queryInvoiceStatus(TextBox1.Text)
    End Sub

    Private Sub LekerdezButton_Click(sender As Object, e As EventArgs) Handles LekerdezButton.Click
        If Not TabControl1.TabPages.Contains(Me.TabPage3) Then
            TabControl1.TabPages.Add(Me.TabPage3)
        End If
        TabControl1.SelectedTab = Me.TabPage3
        QueryInvoiceadata()
        StatusButton.Enabled = True
    End Sub
    ''' <summary>
    ''' Stores an XML document through insertNAVXML under a new GUID request id and the
    ''' Utils.utcDate timestamp. szamla_id is always 0, and a missing result is stored as NULL.
    ''' </summary>
    Public Sub SaveXML(ByVal XMLstring As String, ByVal operation As String, Optional ByVal operationresult As String = Nothing, _
                       Optional ByVal direction As String = "O")
        Dim requestid As String = Guid.NewGuid.ToString()
        Dim timestamp As Date = Utils.utcDate
        ' Drops everything up to and including the first "?>", which removes the XML declaration
        ' where there is one.
        If Not XMLstring.IndexOf("?>") = -1 Then
            XMLstring = XMLstring.Substring(XMLstring.IndexOf("?>") + 2).Trim
        End If
        ' Removes the text from the first space up to the first ">", which drops the root
        ' element's attributes. For example, <a x="1"><b/></a> becomes <a><b/></a>. A space must
        ' come before the first ">", or Remove gets a negative start or count and throws.
        XMLstring = XMLstring.Remove(XMLstring.IndexOf(" "), XMLstring.IndexOf(">") - XMLstring.IndexOf(" "))

        ' Using disposes the connection and command even when ExecuteNonQuery throws.
        Using connection As SqlConnection = Me.Connection
            connection.Open()
            Using command As New SqlCommand()
                command.Connection = connection
                command.CommandType = CommandType.StoredProcedure
                command.CommandText = "insertNAVXML"
                command.Parameters.AddWithValue("@requestid", requestid)
                command.Parameters.AddWithValue("@szamla_id", 0)
                command.Parameters.AddWithValue("@dtu", timestamp)
                command.Parameters.AddWithValue("@operation", operation)
                command.Parameters.AddWithValue("@result", If(operationresult Is Nothing, DBNull.Value, CType(operationresult, Object)))
                command.Parameters.AddWithValue("@XMLstring", XMLstring)
                command.Parameters.AddWithValue("@Direction", direction)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Builds a command on a new, unopened connection from the Connection property and appends any
    ''' given parameters. It returns Nothing if building fails.
    ''' </summary>
    Private Function CMD(ByVal strSQL As String, ByVal CMDType As CommandType, Optional ByVal inPA() As SqlParameter = Nothing) As SqlCommand
        Try
            Dim newCmd As New SqlCommand(strSQL)
            newCmd.CommandType = CMDType
            newCmd.Connection = Connection
            If Not inPA Is Nothing Then
                For Each parameter In inPA
                    newCmd.Parameters.Add(parameter)
                Next
            End If
            Return newCmd
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Private Sub TabPage4_Click(sender As Object, e As EventArgs) Handles TabPage4.Click

    End Sub
End Class
