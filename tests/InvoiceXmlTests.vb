''' <summary>Generálás and Ellenőrzés: the invoice XML from the loaded tables and the dictionary.</summary>
Public Class InvoiceXmlTests
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Public Shared ReadOnly Xsd As String = Path.GetFullPath(Path.Combine(Root, "..", "shared", "nav-xsd", "invoiceData.xsd"))

    Public Shared Function LoadInvoice() As DataSet
        Dim ds As New DataSet
        ds.ReadXml(Path.Combine(Root, "tests", "data", "invoice.xml"))
        Return ds
    End Function

    Private Shared Function Generate(ds As DataSet, operation As ManageInvoiceOperationType) As String
        Dim invoice As New InvoiceData
        invoice.LoadInvoiceDictionary(Path.Combine(Root, "src", "XML", "szamla_dict.xml"))
        Return invoice.CreateInvoiceXML(ds, operation)
    End Function

    <Fact>
    Public Sub TwoLinesTwoRatesValidate()
        Dim xml As String = Generate(LoadInvoice(), ManageInvoiceOperationType.CREATE)
        Console.WriteLine(xml)
        Assert.Equal("XML OK", Utils.XsdXmlStringSchemaValidate(xml, Xsd))
    End Sub
End Class
