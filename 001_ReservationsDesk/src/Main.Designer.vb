Partial Class Main
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.Container

    Friend WithEvents buttonSearch As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RadioButtonByName As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonByDate As System.Windows.Forms.RadioButton
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents DateTimeCheckin As System.Windows.Forms.DateTimePicker
    Friend WithEvents ListBoxGuests As System.Windows.Forms.ListBox
    Friend WithEvents ComboHotel As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxPreferred As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNumNights As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxCheckinDate As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRoomNbr As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLastName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxMiddleName As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFirstName As System.Windows.Forms.TextBox
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents MenuItem1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItem3 As System.Windows.Forms.MenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Main))
        Me.TextBoxCheckinDate = New System.Windows.Forms.TextBox
        Me.TextBoxNumNights = New System.Windows.Forms.TextBox
        Me.RadioButtonByDate = New System.Windows.Forms.RadioButton
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.TextBoxPreferred = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TextBoxRoomNbr = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.TextBoxLastName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBoxMiddleName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBoxFirstName = New System.Windows.Forms.TextBox
        Me.ListBoxGuests = New System.Windows.Forms.ListBox
        Me.MainMenu1 = New System.Windows.Forms.MainMenu
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.DateTimeCheckin = New System.Windows.Forms.DateTimePicker
        Me.RadioButtonByName = New System.Windows.Forms.RadioButton
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.buttonSearch = New System.Windows.Forms.Button
        Me.ComboHotel = New System.Windows.Forms.ComboBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TextBoxCheckinDate
        '
        Me.TextBoxCheckinDate.Location = New System.Drawing.Point(264, 120)
        Me.TextBoxCheckinDate.Name = "TextBoxCheckinDate"
        Me.TextBoxCheckinDate.ReadOnly = True
        Me.TextBoxCheckinDate.Size = New System.Drawing.Size(168, 20)
        Me.TextBoxCheckinDate.TabIndex = 3
        Me.TextBoxCheckinDate.Text = ""
        '
        'TextBoxNumNights
        '
        Me.TextBoxNumNights.Location = New System.Drawing.Point(264, 144)
        Me.TextBoxNumNights.Name = "TextBoxNumNights"
        Me.TextBoxNumNights.ReadOnly = True
        Me.TextBoxNumNights.Size = New System.Drawing.Size(44, 20)
        Me.TextBoxNumNights.TabIndex = 3
        Me.TextBoxNumNights.Text = ""
        '
        'RadioButtonByDate
        '
        Me.RadioButtonByDate.Checked = True
        Me.RadioButtonByDate.Location = New System.Drawing.Point(8, 80)
        Me.RadioButtonByDate.Name = "RadioButtonByDate"
        Me.RadioButtonByDate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RadioButtonByDate.Size = New System.Drawing.Size(152, 16)
        Me.RadioButtonByDate.TabIndex = 2
        Me.RadioButtonByDate.TabStop = True
        Me.RadioButtonByDate.Text = "Search By Check-in Date"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.Label8, Me.TextBoxPreferred, Me.TextBoxNumNights, Me.Label7, Me.TextBoxCheckinDate, Me.Label6, Me.TextBoxRoomNbr, Me.Label5, Me.TextBoxLastName, Me.Label4, Me.TextBoxMiddleName, Me.Label3, Me.Label2, Me.TextBoxFirstName, Me.ListBoxGuests})
        Me.GroupBox2.Location = New System.Drawing.Point(4, 140)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(444, 208)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Reservation Records"
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(184, 172)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(76, 16)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Preferred:"
        '
        'TextBoxPreferred
        '
        Me.TextBoxPreferred.Location = New System.Drawing.Point(264, 168)
        Me.TextBoxPreferred.Name = "TextBoxPreferred"
        Me.TextBoxPreferred.ReadOnly = True
        Me.TextBoxPreferred.Size = New System.Drawing.Size(44, 20)
        Me.TextBoxPreferred.TabIndex = 3
        Me.TextBoxPreferred.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(184, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "# Nights:"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(184, 124)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 16)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Check-In:"
        '
        'TextBoxRoomNbr
        '
        Me.TextBoxRoomNbr.Location = New System.Drawing.Point(264, 96)
        Me.TextBoxRoomNbr.Name = "TextBoxRoomNbr"
        Me.TextBoxRoomNbr.ReadOnly = True
        Me.TextBoxRoomNbr.Size = New System.Drawing.Size(44, 20)
        Me.TextBoxRoomNbr.TabIndex = 3
        Me.TextBoxRoomNbr.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(184, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 16)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Room Nbr:"
        '
        'TextBoxLastName
        '
        Me.TextBoxLastName.Location = New System.Drawing.Point(264, 72)
        Me.TextBoxLastName.Name = "TextBoxLastName"
        Me.TextBoxLastName.ReadOnly = True
        Me.TextBoxLastName.Size = New System.Drawing.Size(168, 20)
        Me.TextBoxLastName.TabIndex = 3
        Me.TextBoxLastName.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(184, 76)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Last Name:"
        '
        'TextBoxMiddleName
        '
        Me.TextBoxMiddleName.Location = New System.Drawing.Point(264, 48)
        Me.TextBoxMiddleName.Name = "TextBoxMiddleName"
        Me.TextBoxMiddleName.ReadOnly = True
        Me.TextBoxMiddleName.Size = New System.Drawing.Size(168, 20)
        Me.TextBoxMiddleName.TabIndex = 3
        Me.TextBoxMiddleName.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(184, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 16)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Middle Name:"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(184, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 16)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "First Name:"
        '
        'TextBoxFirstName
        '
        Me.TextBoxFirstName.Location = New System.Drawing.Point(264, 24)
        Me.TextBoxFirstName.Name = "TextBoxFirstName"
        Me.TextBoxFirstName.ReadOnly = True
        Me.TextBoxFirstName.Size = New System.Drawing.Size(168, 20)
        Me.TextBoxFirstName.TabIndex = 3
        Me.TextBoxFirstName.Text = ""
        '
        'ListBoxGuests
        '
        Me.ListBoxGuests.Enabled = False
        Me.ListBoxGuests.Location = New System.Drawing.Point(12, 24)
        Me.ListBoxGuests.Name = "ListBoxGuests"
        Me.ListBoxGuests.Size = New System.Drawing.Size(160, 173)
        Me.ListBoxGuests.TabIndex = 0
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem2, Me.MenuItem3})
        Me.MenuItem1.Text = "&File"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 0
        Me.MenuItem2.Text = "&Open"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "E&xit"
        '
        'DateTimeCheckin
        '
        Me.DateTimeCheckin.CustomFormat = "yyyy-MM-dd"
        Me.DateTimeCheckin.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimeCheckin.Location = New System.Drawing.Point(168, 76)
        Me.DateTimeCheckin.Name = "DateTimeCheckin"
        Me.DateTimeCheckin.Size = New System.Drawing.Size(192, 20)
        Me.DateTimeCheckin.TabIndex = 4
        Me.DateTimeCheckin.Value = New Date(2000, 2, 12, 0, 0, 0, 0)
        '
        'RadioButtonByName
        '
        Me.RadioButtonByName.Location = New System.Drawing.Point(32, 52)
        Me.RadioButtonByName.Name = "RadioButtonByName"
        Me.RadioButtonByName.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.RadioButtonByName.Size = New System.Drawing.Size(128, 16)
        Me.RadioButtonByName.TabIndex = 2
        Me.RadioButtonByName.Text = "Search By Name"
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(168, 48)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(192, 20)
        Me.TextBoxName.TabIndex = 3
        Me.TextBoxName.Text = "< last, first >"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(128, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Hotel:"
        '
        'buttonSearch
        '
        Me.buttonSearch.Enabled = False
        Me.buttonSearch.Location = New System.Drawing.Point(168, 104)
        Me.buttonSearch.Name = "buttonSearch"
        Me.buttonSearch.Size = New System.Drawing.Size(76, 20)
        Me.buttonSearch.TabIndex = 5
        Me.buttonSearch.Text = "&Search"
        '
        'ComboHotel
        '
        Me.ComboHotel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboHotel.DropDownWidth = 152
        Me.ComboHotel.Enabled = False
        Me.ComboHotel.Location = New System.Drawing.Point(168, 20)
        Me.ComboHotel.Name = "ComboHotel"
        Me.ComboHotel.Size = New System.Drawing.Size(152, 21)
        Me.ComboHotel.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.buttonSearch, Me.DateTimeCheckin, Me.TextBoxName, Me.RadioButtonByDate, Me.RadioButtonByName, Me.ComboHotel, Me.Label1})
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(444, 132)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(454, 355)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2, Me.GroupBox1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "Main"
        Me.Text = "ReservationsDesk 2 (no file loaded)"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
