''' <summary>
''' Builds the invoice from the loaded tables as the dictionary (a *_dict.xml file) says. Each
''' item of the dictionary names a table (0 header, 1 lines, 2 VAT summary), a column of its row
''' or a fixed value, and the dotted path of the property it fills: header paths start at
''' InvoiceData, line paths at each line, VAT paths at each summaryByVatRate.
''' </summary>
Partial Public Class InvoiceData
    Private dictionaryItems As New List(Of XElement)

    Public Sub LoadInvoiceDictionary(ByVal path As String)
        dictionaryItems = XDocument.Load(path).Root.Elements("item").ToList
    End Sub

    ''' <summary>
    ''' A new invoice from ds.Tables(0), (1) and (2), as UTF-8 XML in NAV's data namespace. Only
    ''' STORNO and MODIFY fill the modification references.
    ''' </summary>
    Public Function CreateInvoiceXML(ByVal ds As DataSet, ByVal operation As ManageInvoiceOperationType) As String
        Dim invoice As New InvoiceData
        Dim lines As New List(Of LineType)
        Dim vatRates As New List(Of SummaryByVatRateType)
        Fill(invoice, ds.Tables(0).Rows(0), 0, operation)
        For Each row As DataRow In ds.Tables(1).Rows
            lines.Add(Fill(New LineType, row, 1, operation))
        Next
        For Each row As DataRow In ds.Tables(2).Rows
            vatRates.Add(Fill(New SummaryByVatRateType, row, 2, operation))
        Next
        Utils.SetPropertyEx(invoice, "invoiceMain.invoice.invoiceLines.line", lines.ToArray, True)
        Utils.SetPropertyEx(invoice, "invoiceMain.invoice.invoiceSummary.summaryNormal.summaryByVatRate", vatRates.ToArray, True)
        Return Utils.SerializeXML(invoice)
    End Function

    Private Function Fill(ByVal target As Object, ByVal row As DataRow, ByVal table As Integer, ByVal operation As ManageInvoiceOperationType) As Object
        For Each item As XElement In dictionaryItems.Where(Function(i) CInt(i.@table) = table)
            If operation = ManageInvoiceOperationType.CREATE AndAlso
               (item.@path.Contains("invoiceReference") OrElse item.@path.Contains("lineModificationReference")) Then Continue For
            Utils.SetPropertyEx(target, item.@path, If(item.@column Is Nothing, item.@value, row(item.@column)), True)
        Next
        Return target
    End Function
End Class
