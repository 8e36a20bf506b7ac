Imports System.Reflection
Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the main window as a user does: its controls and click handlers by name, and the
''' message boxes it shows, which are closed and their texts kept in Messages.
''' </summary>
Public Class FormDriver
    Implements IDisposable
    ''' <summary>
    ''' Four levels up from the test binary's folder. The constructor makes it the current
    ''' directory, so relative paths such as "src/..." and "tests/data/..." resolve from there.
    ''' </summary>
    Public Shared ReadOnly Root As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", ".."))
    Public ReadOnly Form As frmGenXML
    Public ReadOnly Messages As New List(Of String)
    ''' <summary>What to do with the next dialog instead of closing it.</summary>
    Public OnDialog As Action(Of Form)
    ''' <summary>
    ''' A Windows Forms timer ticks on the UI thread, and it also ticks inside the message loop of a
    ''' modal dialog, so it can close a message box that is blocking a handler started by Click.
    ''' </summary>
    Private WithEvents closer As New Timer With {.Interval = 100}

    Public Sub New(Optional config As String = "src/OnlineSzamla.config")
        Directory.SetCurrentDirectory(Root)
        Utils.Initparams(config)
        Form = New frmGenXML()
        Form.invoiceDefsPath = "src/XML/"
        Form.Show()
        closer.Start()
    End Sub

    Private Sub closer_Tick(sender As Object, e As EventArgs) Handles closer.Tick
        For Each open As Form In Application.OpenForms.Cast(Of Form).ToArray
            If open IsNot Form AndAlso open.Visible Then
                ' The private msgbox_text field is read by reflection where the dialog's type has
                ' one; otherwise the dialog's title text is recorded.
                Dim message As FieldInfo = open.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(message Is Nothing, open.Text, CStr(message.GetValue(open))))
                ' OnDialog is never cleared here, so once set it handles every later dialog
                ' instead of closing it.
                If OnDialog IsNot Nothing Then OnDialog(open) Else open.Close()
            End If
        Next
    End Sub

    Public Function Control(Of T)(name As String) As T
        ' Looks up a non-public instance property of frmGenXML by name. An unknown name makes
        ' GetProperty return Nothing, and the call then throws.
        Return CType(GetType(frmGenXML).GetProperty(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Form), T)
    End Function

    Public Function Text(name As String) As String
        Return Control(Of Control)(name).Text
    End Function

    Public Sub Click(handler As String)
        ' Invokes the handler directly with the form as sender, so it runs synchronously and
        ' whether the button is enabled or visible is never checked.
        GetType(frmGenXML).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Form, {Form, EventArgs.Empty})
    End Sub

    ''' <summary>Beolvasás from a file source: CSV or XML.</summary>
    Public Sub LoadFile(source As frmGenXML.InvoiceDataSourceType, file As String, Optional invoiceNumber As String = "2021/000123")
        ' The enum value is used as the combo index, so the enum's order must match the order of
        ' the combo's items.
        Control(Of ComboBox)("DataSourceComboBox").SelectedIndex = source
        Control(Of OpenFileDialog)("OpenFileDialog1").FileName = file
        Control(Of TextBox)("TextBox2").Text = invoiceNumber
        Click("BeolvasButton_Click")
    End Sub

    Public Function Grid(index As Integer) As DataTable
        ' Grid(1) reads DataGridView1. A grid whose DataSource is not a DataTable makes the cast
        ' throw.
        Return CType(Control(Of DataGridView)("DataGridView" & index).DataSource, DataTable)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The timer is stopped before the form is disposed, so no tick runs against a disposed
        ' form.
        closer.Stop()
        Form.Dispose()
    End Sub
End Class
