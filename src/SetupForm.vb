Imports System.Text
Public Class SetupForm
    ''' <summary>
    ''' Starts the program by running the form's default instance, so closing that form ends the
    ''' message loop.
    ''' </summary>
    Public Shared Sub Main()
        Application.Run(SetupForm)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

	Private Sub OkButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OkButton.Click

		' Each setting is stored under the same key name that SetupForm_Load reads back, so saved
		' values reappear on the next start.
		StoreValueToRegistry("Host", HostEdit.Text)
		StoreValueToRegistry("Port", PortEdit.Text)
		StoreValueToRegistry("MobileNum", MobileNumEdit.Text)
		StoreValueToRegistry("SoundsPath", SoundsPathEdit.Text)
		' Check box states are stored as the CStr text of the Boolean, the same form
		' SetupForm_Load passes for them.
		StoreValueToRegistry("BeepOnScan", CStr(BeepOnScanCheck.Checked))
		StoreValueToRegistry("WriteLog", CStr(WriteLogCheck.Checked))
		StoreValueToRegistry("BeepFrequency", FrequencyEdit.Text)
		StoreValueToRegistry("BeepTime", TimeEdit.Text)
		StoreValueToRegistry("ClickCount", ClickEdit.Text)
		StoreValueToRegistry("RegFile", RegBox.Text)

		' The registry is always updated; the .reg file is only written when a path is given.
		If Not String.IsNullOrEmpty(RegBox.Text) Then
			Try
				Dim RegFileInfo As New IO.FileInfo(RegBox.Text)
				' For the default path "\Application\dorsavan\bm.reg" this is
				' "\Application\dorsavan"; CreateDirectory also makes any missing parent folders.
				If Not IO.Directory.Exists(RegFileInfo.DirectoryName) Then
					IO.Directory.CreateDirectory(RegFileInfo.DirectoryName)
				End If

				' A "REGEDIT4" header and a blank line must come before the key section. Every
				' value is written as a quoted string, booleans as the "True"/"False" text from
				' CStr, the same as the registry calls above. A .reg string takes a backslash as an
				' escape, so those in the paths are doubled.
				Dim sb As New StringBuilder("REGEDIT4")

				sb.Append(ControlChars.CrLf)
				sb.Append(ControlChars.CrLf)
				sb.Append("[HKEY_CURRENT_USER\Software\DorsavanPocket]")
				sb.Append(ControlChars.CrLf)
				sb.Append("""ClickCount""=""" + ClickEdit.Text + """")
				sb.Append(ControlChars.CrLf)
				sb.Append("""BeepTime""=""" + TimeEdit.Text + """")
				sb.Append(ControlChars.CrLf)
				sb.Append("""BeepFrequency""=""" + FrequencyEdit.Text + """")
				sb.Append(ControlChars.CrLf)
				sb.Append("""WriteLog""=""" + CStr(WriteLogCheck.Checked) + """")
				sb.Append(ControlChars.CrLf)
				sb.Append("""BeepOnScan""=""" + CStr(BeepOnScanCheck.Checked) + """")
				sb.Append(ControlChars.CrLf)
				sb.Append("""SoundsPath""=""" + SoundsPathEdit.Text.Replace("\", "\\") + """")
				sb.Append(ControlChars.CrLf)
				sb.Append("""MobileNum""=""" + MobileNumEdit.Text + """")
				sb.Append(ControlChars.CrLf)
				sb.Append("""Port""=""" + PortEdit.Text + """")
				sb.Append(ControlChars.CrLf)
				sb.Append("""Host""=""" + HostEdit.Text + """")
				sb.Append(ControlChars.CrLf)
				' The file's own path is written into it as well, so importing the file restores
				' RegFile too.
				sb.Append("""RegFile""=""" + RegBox.Text.Replace("\", "\\") + """")
				' File.Create replaces any existing file at this path.
				Using stream As IO.FileStream = IO.File.Create(RegBox.Text)
					' ASCII encodes one byte per character, so sb.Length matches the byte count;
					' non-ASCII characters become '?'.
					stream.Write(System.Text.Encoding.ASCII.GetBytes(sb.ToString()), 0, sb.Length)
				End Using
			Catch ex As Exception
				' Any failure, such as a bad path or denied access, is only shown, and the form
				' still closes below.
				MessageBox.Show(ex.Message)
			End Try
		End If
		Me.Close()
	End Sub

	Private Sub SetupForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
		LoadValueFromRegistry("Host", HostEdit.Text, "192.168.0.11")
		LoadValueFromRegistry("Port", PortEdit.Text, "13000")
		LoadValueFromRegistry("MobileNum", MobileNumEdit.Text, "1")
		LoadValueFromRegistry("SoundsPath", SoundsPathEdit.Text, "")
		LoadValueFromRegistry("BeepOnScan", BeepOnScanCheck.Checked, CStr(True))
		LoadValueFromRegistry("WriteLog", WriteLogCheck.Checked, CStr(False))
		LoadValueFromRegistry("BeepFrequency", FrequencyEdit.Text, "2670")
		LoadValueFromRegistry("BeepTime", TimeEdit.Text, "200")
		LoadValueFromRegistry("ClickCount", ClickEdit.Text, "0")
		LoadValueFromRegistry("RegFile", RegBox.Text, "\Application\dorsavan\bm.reg")
	End Sub

	Private Sub InfoLabel_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs)

	End Sub

	''' <summary>
	''' Closes without storing anything, leaving the registry and .reg file unchanged.
	''' </summary>
	Private Sub CancelButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
		Me.Close()
	End Sub
End Class
