''' <summary>
''' The start: reads the settings and opens the main window. No argument opens it empty, one the
''' given invoice number, two the invoice number with the data folder, whose OnlineSzamla.config
''' is read as Button4_Click reads it.
''' </summary>
Public Module Program
    <STAThread()>
    Public Sub Main(ByVal args() As String)
        Application.EnableVisualStyles()
        Dim form As frmGenXML
        If args.Length >= 2 Then
            Utils.Initparams(args(1) + "OnlineSzamla.config")
            form = New frmGenXML(args(0), args(1))
        Else
            Utils.Initparams()
            form = If(args.Length = 1, New frmGenXML(args(0)), New frmGenXML())
        End If
        form.invoiceDefsPath = My.Settings.OnlineSzamlaSettings.invoiceDefsPath
        Application.Run(form)
    End Sub
End Module
