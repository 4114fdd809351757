Imports Microsoft.Win32
Imports Xunit

' Each test opens SetupForm as Main does, on a registry with no saved settings.
Public Class SetupFormTests

    Private Const KeyPath As String = "Software\DorsavanPocket"

    Public Sub New()
        ' xUnit makes a new instance for each test, so this runs before every test and clears the
        ' saved settings; passing False keeps it from throwing when the key isn't there.
        Registry.CurrentUser.DeleteSubKeyTree(KeyPath, False)
    End Sub

    ''' <summary>
    ''' Show, not ShowDialog, returns at once, so the test keeps control to edit fields and click
    ''' buttons on the open form.
    ''' </summary>
    Private Shared Function OpenForm() As SetupForm
        Dim Form As New SetupForm()
        Form.Show()
        Return Form
    End Function

    ''' <summary>
    ''' Searching all children reaches controls nested in tab pages; the result is an Object, so the
    ''' callers' Text, Checked and PerformClick are late-bound, and a name with no match throws at
    ''' index 0.
    ''' </summary>
    Private Shared Function Field(ByVal Form As Form, ByVal Name As String) As Object
        Return Form.Controls.Find(Name, True)(0)
    End Function

    <Fact>
    Public Sub OpeningWithNothingSavedShowsTheDefaults()
        Dim Form As SetupForm = OpenForm()
        Assert.Equal("Setup", Form.Text)
        Assert.Equal(3, Field(Form, "TabControl1").TabPages.Count)
        Assert.Equal("192.168.0.11", Field(Form, "HostEdit").Text)
        Assert.Equal("13000", Field(Form, "PortEdit").Text)
        Assert.Equal("1", Field(Form, "MobileNumEdit").Text)
        Assert.Equal("", Field(Form, "SoundsPathEdit").Text)
        Assert.True(Field(Form, "BeepOnScanCheck").Checked)
        Assert.False(Field(Form, "WriteLogCheck").Checked)
        Assert.Equal("2670", Field(Form, "FrequencyEdit").Text)
        Assert.Equal("200", Field(Form, "TimeEdit").Text)
        Assert.Equal("0", Field(Form, "ClickEdit").Text)
        Assert.Equal("\Application\dorsavan\bm.reg", Field(Form, "RegBox").Text)
        Form.Close()
    End Sub

    <Fact>
    Public Sub OkSavesToTheRegistryAndTheRegFileAndCloses()
        ' The file sits in a fresh random folder, so no file from an earlier run can satisfy the
        ' final check.
        Dim RegFile As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName(), "bm.reg")
        Dim Form As SetupForm = OpenForm()
        Field(Form, "HostEdit").Text = "terminal-host"
        Field(Form, "WriteLogCheck").Checked = True
        Field(Form, "ClickEdit").Text = "3"
        Field(Form, "SoundsPathEdit").Text = "\Application\dorsavan\sounds"
        Field(Form, "RegBox").Text = RegFile
        Field(Form, "OkButton").PerformClick()

        ' OK must both save and close the form.
        Assert.True(Form.IsDisposed)
        Assert.Equal("terminal-host", Registry.CurrentUser.OpenSubKey(KeyPath).GetValue("Host"))
        ' Reopening reads the saved values back, proving they round-trip through the registry.
        Dim Again As SetupForm = OpenForm()
        Assert.Equal("terminal-host", Field(Again, "HostEdit").Text)
        Assert.True(Field(Again, "WriteLogCheck").Checked)
        Assert.Equal(RegFile, Field(Again, "RegBox").Text)
        Again.Close()
        ' The file must match exactly: the REGEDIT4 header, a blank line, the key, then every
        ' value as a quoted string in this order; the backslashes of SoundsPath appear doubled, as
        ' .reg string escaping needs.
        Assert.Equal("REGEDIT4" & vbCrLf & vbCrLf & "[HKEY_CURRENT_USER\Software\DorsavanPocket]" & vbCrLf &
                     """ClickCount""=""3""" & vbCrLf & """BeepTime""=""200""" & vbCrLf & """BeepFrequency""=""2670""" & vbCrLf &
                     """WriteLog""=""True""" & vbCrLf & """BeepOnScan""=""True""" & vbCrLf & """SoundsPath""=""\\Application\\dorsavan\\sounds""" & vbCrLf &
                     """MobileNum""=""1""" & vbCrLf & """Port""=""13000""" & vbCrLf & """Host""=""terminal-host""" & vbCrLf &
                     """RegFile""=""" & RegFile & """", IO.File.ReadAllText(RegFile))
    End Sub

    <Fact>
    Public Sub CancelClosesAndSavesNothing()
        ' Here the random name is the file itself; Cancel must not create it.
        Dim RegFile As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        Dim Form As SetupForm = OpenForm()
        Field(Form, "HostEdit").Text = "terminal-host"
        Field(Form, "RegBox").Text = RegFile
        Field(Form, "CancelButton").PerformClick()

        Assert.True(Form.IsDisposed)
        ' The key was deleted before the test, so finding none proves Cancel wrote nothing.
        Assert.Null(Registry.CurrentUser.OpenSubKey(KeyPath))
        Assert.False(IO.File.Exists(RegFile))
    End Sub

    ' An empty RegBox saves to the registry only, and a value stored empty loads as its default.
    <Fact>
    Public Sub EmptyValuesSaveToTheRegistryOnlyAndLoadAsDefaults()
        Dim Form As SetupForm = OpenForm()
        Field(Form, "HostEdit").Text = ""
        Field(Form, "RegBox").Text = ""
        Field(Form, "OkButton").PerformClick()

        Assert.True(Form.IsDisposed)
        ' An empty RegBox is still stored, as an empty string.
        Assert.Equal("", Registry.CurrentUser.OpenSubKey(KeyPath).GetValue("RegFile"))
        Dim Again As SetupForm = OpenForm()
        Assert.Equal("192.168.0.11", Field(Again, "HostEdit").Text)
        Assert.Equal("\Application\dorsavan\bm.reg", Field(Again, "RegBox").Text)
        Again.Close()
    End Sub

End Class
