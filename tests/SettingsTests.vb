Imports System.Windows.Forms

''' <summary>The start and Beállítás: the settings read, edited, saved and read again.</summary>
Public Class SettingsTests
    <Fact>
    Public Sub StartOpensMainWindowWithDictionariesInTestMode()
        Directory.SetCurrentDirectory(FormDriver.Root)
        Dim seen As String = Nothing
        ' Program.Main blocks in its message loop until the main window closes. This timer polls
        ' every 200 ms for a visible frmGenXML, records its title and dictionary list, and closes
        ' it so that Main returns.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim main As frmGenXML = Application.OpenForms.OfType(Of frmGenXML).FirstOrDefault
                                    If main Is Nothing OrElse Not main.Visible Then Return
                                    ' SzotarComboBox is non-public, so it is read by reflection
                                    ' from the instance.
                                    Dim dictionaries = CType(GetType(frmGenXML).GetProperty("SzotarComboBox", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(main), ComboBox)
                                    seen = main.Text + "|" + String.Join(",", dictionaries.Items.Cast(Of Object))
                                    main.Close()
                                End Sub
        closer.Start()
        Program.Main({})
        closer.Stop()
        ' Expects a title marked as test mode and exactly one dictionary, szamla_dict.
        Assert.Equal("frmGenXMLvb - [Teszt üzemben]|szamla_dict", seen)
    End Sub

    <Fact>
    Public Sub MissingFileGivesDefaults()
        ' A config path under a fresh GUID folder never exists, so Initparams must fall back to
        ' defaults: test mode on, no proxy and the fixed XSD path.
        Utils.Initparams(Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString, "OnlineSzamla.config"))
        Assert.True(Utils.tesztUsed)
        Assert.Equal(0, Utils.proxyUsed)
        Assert.Equal("C:\XML\invoiceData.xsd", Utils.XSDFilePath)
    End Sub

    <Fact>
    Public Sub DialogSavesChangedValueAndItIsReadBack()
        ' The trailing separator matters because file names are appended by plain concatenation,
        ' and datapath receives the same string.
        Dim folder As String = Path.Combine(Path.GetTempPath, Guid.NewGuid.ToString) + Path.DirectorySeparatorChar
        Directory.CreateDirectory(folder)
        File.Copy(Path.Combine(FormDriver.Root, "src", "OnlineSzamla.config"), folder + "OnlineSzamla.config")
        Using driver As New FormDriver
            ' Points the form's private datapath at the temp copy, so the save changes that file
            ' and not the one under src.
            GetType(frmGenXML).GetField("datapath", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(driver.Form, folder)
            ' Acts as a user would: switches tesztUsed off in the AppSettings shown by the
            ' dialog's PropertyGrid, then closes the dialog with OK.
            driver.OnDialog = Sub(dialog)
                                  CType(dialog.Controls.OfType(Of PropertyGrid).First.SelectedObject, AppSettings).tesztUsed = False
                                  dialog.DialogResult = DialogResult.OK
                              End Sub
            driver.Click("Button4_Click")
            Assert.Equal({"Beállítás"}, driver.Messages)
        End Using
        ' After saving, the new value must be live in Utils and written to the file as lower-case
        ' false.
        Assert.False(Utils.tesztUsed)
        Assert.Contains("<tesztUsed>false</tesztUsed>", File.ReadAllText(folder + "OnlineSzamla.config"))
    End Sub
End Class
