Partial Class SetupForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents CancelButton As System.Windows.Forms.Button
	Friend WithEvents OkButton As System.Windows.Forms.Button
	Friend WithEvents MobileNumEdit As System.Windows.Forms.TextBox
	Friend WithEvents PortEdit As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents WriteLogCheck As System.Windows.Forms.CheckBox
	Friend WithEvents SoundsPathEdit As System.Windows.Forms.ComboBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
	Friend WithEvents MainPage As System.Windows.Forms.TabPage
	Friend WithEvents AddPage As System.Windows.Forms.TabPage
	Friend WithEvents InfoLabel As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents FrequencyEdit As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents TimeEdit As System.Windows.Forms.TextBox
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents ClickEdit As System.Windows.Forms.TextBox
	Friend WithEvents BootPage As System.Windows.Forms.TabPage
	Friend WithEvents RegBox As System.Windows.Forms.TextBox
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents HostEdit As System.Windows.Forms.TextBox
	Friend WithEvents BeepOnScanCheck As System.Windows.Forms.CheckBox
	Friend WithEvents Label4 As System.Windows.Forms.Label

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        MyBase.Dispose(disposing)
    End Sub
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SetupForm))
		Me.Label3 = New System.Windows.Forms.Label()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.CancelButton = New System.Windows.Forms.Button()
		Me.OkButton = New System.Windows.Forms.Button()
		Me.MobileNumEdit = New System.Windows.Forms.TextBox()
		Me.PortEdit = New System.Windows.Forms.TextBox()
		Me.HostEdit = New System.Windows.Forms.TextBox()
		Me.BeepOnScanCheck = New System.Windows.Forms.CheckBox()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.WriteLogCheck = New System.Windows.Forms.CheckBox()
		Me.SoundsPathEdit = New System.Windows.Forms.ComboBox()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.TabControl1 = New System.Windows.Forms.TabControl()
		Me.MainPage = New System.Windows.Forms.TabPage()
		Me.AddPage = New System.Windows.Forms.TabPage()
		Me.Label9 = New System.Windows.Forms.Label()
		Me.ClickEdit = New System.Windows.Forms.TextBox()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.TimeEdit = New System.Windows.Forms.TextBox()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.FrequencyEdit = New System.Windows.Forms.TextBox()
		Me.InfoLabel = New System.Windows.Forms.Label()
		Me.BootPage = New System.Windows.Forms.TabPage()
		Me.RegBox = New System.Windows.Forms.TextBox()
		Me.Label10 = New System.Windows.Forms.Label()
		Me.TabControl1.SuspendLayout()
		Me.MainPage.SuspendLayout()
		Me.AddPage.SuspendLayout()
		Me.BootPage.SuspendLayout()
		Me.SuspendLayout()
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(2, 28)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(70, 20)
		Me.Label3.Text = "Mobile №"
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(2, 76)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(70, 20)
		Me.Label2.Text = "Port"
		Me.Label2.Visible = False
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(2, 4)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(70, 21)
		Me.Label1.Text = "Host"
		'
		'CancelButton
		'
		Me.CancelButton.Location = New System.Drawing.Point(113, 3)
		Me.CancelButton.Name = "CancelButton"
		Me.CancelButton.Size = New System.Drawing.Size(112, 20)
		Me.CancelButton.TabIndex = 5
		Me.CancelButton.Text = "Cancel"
		'
		'OkButton
		'
		Me.OkButton.Location = New System.Drawing.Point(3, 3)
		Me.OkButton.Name = "OkButton"
		Me.OkButton.Size = New System.Drawing.Size(104, 20)
		Me.OkButton.TabIndex = 6
		Me.OkButton.Text = "Ok"
		'
		'MobileNumEdit
		'
		Me.MobileNumEdit.Location = New System.Drawing.Point(79, 28)
		Me.MobileNumEdit.Name = "MobileNumEdit"
		Me.MobileNumEdit.Size = New System.Drawing.Size(72, 23)
		Me.MobileNumEdit.TabIndex = 7
		'
		'PortEdit
		'
		Me.PortEdit.Location = New System.Drawing.Point(79, 76)
		Me.PortEdit.Name = "PortEdit"
		Me.PortEdit.Size = New System.Drawing.Size(72, 23)
		Me.PortEdit.TabIndex = 8
		Me.PortEdit.Visible = False
		'
		'HostEdit
		'
		Me.HostEdit.Location = New System.Drawing.Point(79, 2)
		Me.HostEdit.Name = "HostEdit"
		Me.HostEdit.Size = New System.Drawing.Size(128, 23)
		Me.HostEdit.TabIndex = 9
		'
		'BeepOnScanCheck
		'
		Me.BeepOnScanCheck.Location = New System.Drawing.Point(5, 85)
		Me.BeepOnScanCheck.Name = "BeepOnScanCheck"
		Me.BeepOnScanCheck.Size = New System.Drawing.Size(24, 20)
		Me.BeepOnScanCheck.TabIndex = 1
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(36, 81)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(201, 36)
		Me.Label4.Text = "Сигнализировать при удачном считывании штрих-кода"
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(36, 100)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(186, 20)
		Me.Label6.Text = "Сохранять лог файлы"
		'
		'WriteLogCheck
		'
		Me.WriteLogCheck.Location = New System.Drawing.Point(5, 100)
		Me.WriteLogCheck.Name = "WriteLogCheck"
		Me.WriteLogCheck.Size = New System.Drawing.Size(27, 20)
		Me.WriteLogCheck.TabIndex = 12
		'
		'SoundsPathEdit
		'
		Me.SoundsPathEdit.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.SoundsPathEdit.Items.Add("")
		Me.SoundsPathEdit.Items.Add("\Application\dorsavan\sounds")
		Me.SoundsPathEdit.Items.Add("\Storage Card\dorsavan\sounds")
		Me.SoundsPathEdit.Location = New System.Drawing.Point(79, 54)
		Me.SoundsPathEdit.Name = "SoundsPathEdit"
		Me.SoundsPathEdit.Size = New System.Drawing.Size(143, 19)
		Me.SoundsPathEdit.TabIndex = 15
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(2, 53)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(88, 20)
		Me.Label5.Text = "Sounds path"
		'
		'TabControl1
		'
		Me.TabControl1.Controls.Add(Me.MainPage)
		Me.TabControl1.Controls.Add(Me.AddPage)
		Me.TabControl1.Controls.Add(Me.BootPage)
		Me.TabControl1.Location = New System.Drawing.Point(3, 25)
		Me.TabControl1.Name = "TabControl1"
		Me.TabControl1.SelectedIndex = 0
		Me.TabControl1.Size = New System.Drawing.Size(248, 206)
		Me.TabControl1.TabIndex = 23
		'
		'MainPage
		'
		Me.MainPage.BackColor = System.Drawing.Color.White
		Me.MainPage.Controls.Add(Me.SoundsPathEdit)
		Me.MainPage.Controls.Add(Me.Label5)
		Me.MainPage.Controls.Add(Me.Label2)
		Me.MainPage.Controls.Add(Me.Label1)
		Me.MainPage.Controls.Add(Me.MobileNumEdit)
		Me.MainPage.Controls.Add(Me.PortEdit)
		Me.MainPage.Controls.Add(Me.HostEdit)
		Me.MainPage.Controls.Add(Me.Label3)
		Me.MainPage.Controls.Add(Me.Label6)
		Me.MainPage.Controls.Add(Me.WriteLogCheck)
		Me.MainPage.Location = New System.Drawing.Point(4, 25)
		Me.MainPage.Name = "MainPage"
		Me.MainPage.Size = New System.Drawing.Size(240, 177)
		Me.MainPage.Text = "Основные"
		'
		'AddPage
		'
		Me.AddPage.BackColor = System.Drawing.Color.White
		Me.AddPage.Controls.Add(Me.Label9)
		Me.AddPage.Controls.Add(Me.ClickEdit)
		Me.AddPage.Controls.Add(Me.Label8)
		Me.AddPage.Controls.Add(Me.TimeEdit)
		Me.AddPage.Controls.Add(Me.Label7)
		Me.AddPage.Controls.Add(Me.FrequencyEdit)
		Me.AddPage.Controls.Add(Me.InfoLabel)
		Me.AddPage.Controls.Add(Me.Label4)
		Me.AddPage.Controls.Add(Me.BeepOnScanCheck)
		Me.AddPage.Location = New System.Drawing.Point(4, 25)
		Me.AddPage.Name = "AddPage"
		Me.AddPage.Size = New System.Drawing.Size(240, 177)
		Me.AddPage.Text = "Дополн."
		'
		'Label9
		'
		Me.Label9.Location = New System.Drawing.Point(2, 60)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(70, 20)
		Me.Label9.Text = "Clicks"
		'
		'ClickEdit
		'
		Me.ClickEdit.Location = New System.Drawing.Point(79, 57)
		Me.ClickEdit.Name = "ClickEdit"
		Me.ClickEdit.Size = New System.Drawing.Size(110, 23)
		Me.ClickEdit.TabIndex = 16
		'
		'Label8
		'
		Me.Label8.Location = New System.Drawing.Point(2, 33)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(70, 20)
		Me.Label8.Text = "Time"
		'
		'TimeEdit
		'
		Me.TimeEdit.Location = New System.Drawing.Point(79, 30)
		Me.TimeEdit.Name = "TimeEdit"
		Me.TimeEdit.Size = New System.Drawing.Size(110, 23)
		Me.TimeEdit.TabIndex = 12
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(2, 6)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(70, 20)
		Me.Label7.Text = "Frequency"
		'
		'FrequencyEdit
		'
		Me.FrequencyEdit.Location = New System.Drawing.Point(79, 3)
		Me.FrequencyEdit.Name = "FrequencyEdit"
		Me.FrequencyEdit.Size = New System.Drawing.Size(110, 23)
		Me.FrequencyEdit.TabIndex = 10
		'
		'InfoLabel
		'
		Me.InfoLabel.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular)
		Me.InfoLabel.ForeColor = System.Drawing.Color.Red
		Me.InfoLabel.Location = New System.Drawing.Point(-4, 117)
		Me.InfoLabel.Name = "InfoLabel"
		Me.InfoLabel.Size = New System.Drawing.Size(238, 32)
		Me.InfoLabel.Text = "Перегрузите терминал после сохранения"
		Me.InfoLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'BootPage
		'
		Me.BootPage.BackColor = System.Drawing.Color.White
		Me.BootPage.Controls.Add(Me.RegBox)
		Me.BootPage.Controls.Add(Me.Label10)
		Me.BootPage.Location = New System.Drawing.Point(4, 25)
		Me.BootPage.Name = "BootPage"
		Me.BootPage.Size = New System.Drawing.Size(240, 177)
		Me.BootPage.Text = "Загрузка"
		'
		'RegBox
		'
		Me.RegBox.Location = New System.Drawing.Point(2, 16)
		Me.RegBox.Name = "RegBox"
		Me.RegBox.Size = New System.Drawing.Size(215, 23)
		Me.RegBox.TabIndex = 0
		Me.RegBox.Text = "\Application\dorsavan\bm.reg"
		'
		'Label10
		'
		Me.Label10.Font = New System.Drawing.Font("Tahoma", 8!, System.Drawing.FontStyle.Regular)
		Me.Label10.Location = New System.Drawing.Point(2, 2)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(100, 20)
		Me.Label10.Text = "reg-файл:"
		'
		'SetupForm
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(234, 230)
		Me.Controls.Add(Me.TabControl1)
		Me.Controls.Add(Me.CancelButton)
		Me.Controls.Add(Me.OkButton)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "SetupForm"
		Me.Text = "Setup"
		Me.TabControl1.ResumeLayout(False)
		Me.MainPage.ResumeLayout(False)
		Me.AddPage.ResumeLayout(False)
		Me.BootPage.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region
End Class
