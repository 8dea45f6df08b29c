<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class accountCreator
    Inherits MaterialSkin.Controls.MaterialForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.materialDivider1 = New MaterialSkin.Controls.MaterialDivider()
        Me.registrationProgressBar = New MaterialSkin.Controls.MaterialProgressBar()
        Me.segoeUI11 = New System.Windows.Forms.Label()
        Me.registerTabs = New MaterialSkin.Controls.MaterialTabControl()
        Me.page_1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.noOfPeriodsValue = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.noOfEmployeesValue = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.adminPassword = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.adminFirstName = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.adminSecondName = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.adminUsername = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.page1Header = New System.Windows.Forms.Label()
        Me.page_2 = New System.Windows.Forms.TabPage()
        Me.page2SecondHeader = New System.Windows.Forms.Label()
        Me.page2Header = New System.Windows.Forms.Label()
        Me.page_3 = New System.Windows.Forms.TabPage()
        Me.MaterialSingleLineTextField3 = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MaterialSingleLineTextField2 = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.MaterialSingleLineTextField1 = New MaterialSkin.Controls.MaterialSingleLineTextField()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.page3SecondHeader = New System.Windows.Forms.Label()
        Me.page3header = New System.Windows.Forms.Label()
        Me.page_4 = New System.Windows.Forms.TabPage()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.microsoftSansSerif11 = New System.Windows.Forms.Label()
        Me.nextPictureBox = New System.Windows.Forms.PictureBox()
        Me.segoeUI22 = New System.Windows.Forms.Label()
        Me.segoeUI10 = New System.Windows.Forms.Label()
        Me.userLogoutButton = New MaterialSkin.Controls.MaterialFlatButton()
        Me.registerTabs.SuspendLayout()
        Me.page_1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.page_2.SuspendLayout()
        Me.page_3.SuspendLayout()
        Me.page_4.SuspendLayout()
        CType(Me.nextPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'materialDivider1
        '
        Me.materialDivider1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.materialDivider1.BackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.materialDivider1.Depth = 0
        Me.materialDivider1.Location = New System.Drawing.Point(0, 503)
        Me.materialDivider1.Margin = New System.Windows.Forms.Padding(0)
        Me.materialDivider1.MouseState = MaterialSkin.MouseState.HOVER
        Me.materialDivider1.Name = "materialDivider1"
        Me.materialDivider1.Size = New System.Drawing.Size(1000, 1)
        Me.materialDivider1.TabIndex = 35
        Me.materialDivider1.Text = "materialDivider1"
        '
        'registrationProgressBar
        '
        Me.registrationProgressBar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.registrationProgressBar.Depth = 0
        Me.registrationProgressBar.Location = New System.Drawing.Point(2, 565)
        Me.registrationProgressBar.Maximum = 1000
        Me.registrationProgressBar.MouseState = MaterialSkin.MouseState.HOVER
        Me.registrationProgressBar.Name = "registrationProgressBar"
        Me.registrationProgressBar.Size = New System.Drawing.Size(996, 5)
        Me.registrationProgressBar.TabIndex = 31
        '
        'segoeUI11
        '
        Me.segoeUI11.AutoSize = True
        Me.segoeUI11.Font = New System.Drawing.Font("Segoe UI", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.segoeUI11.Location = New System.Drawing.Point(392, 19)
        Me.segoeUI11.Name = "segoeUI11"
        Me.segoeUI11.Size = New System.Drawing.Size(79, 20)
        Me.segoeUI11.TabIndex = 33
        Me.segoeUI11.Text = "segoeUI11"
        Me.segoeUI11.Visible = False
        '
        'registerTabs
        '
        Me.registerTabs.Controls.Add(Me.page_1)
        Me.registerTabs.Controls.Add(Me.page_2)
        Me.registerTabs.Controls.Add(Me.page_3)
        Me.registerTabs.Controls.Add(Me.page_4)
        Me.registerTabs.Depth = 0
        Me.registerTabs.Location = New System.Drawing.Point(0, 63)
        Me.registerTabs.MouseState = MaterialSkin.MouseState.HOVER
        Me.registerTabs.Name = "registerTabs"
        Me.registerTabs.SelectedIndex = 0
        Me.registerTabs.Size = New System.Drawing.Size(996, 404)
        Me.registerTabs.TabIndex = 32
        '
        'page_1
        '
        Me.page_1.AutoScroll = True
        Me.page_1.BackColor = System.Drawing.Color.White
        Me.page_1.Controls.Add(Me.GroupBox2)
        Me.page_1.Controls.Add(Me.GroupBox1)
        Me.page_1.Controls.Add(Me.page1Header)
        Me.page_1.Location = New System.Drawing.Point(4, 22)
        Me.page_1.Name = "page_1"
        Me.page_1.Padding = New System.Windows.Forms.Padding(3)
        Me.page_1.Size = New System.Drawing.Size(988, 378)
        Me.page_1.TabIndex = 0
        Me.page_1.Text = "page_1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.noOfPeriodsValue)
        Me.GroupBox2.Controls.Add(Me.noOfEmployeesValue)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(13, 218)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(370, 156)
        Me.GroupBox2.TabIndex = 28
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Employees' Info"
        '
        'noOfPeriodsValue
        '
        Me.noOfPeriodsValue.Depth = 0
        Me.noOfPeriodsValue.Hint = ""
        Me.noOfPeriodsValue.Location = New System.Drawing.Point(187, 50)
        Me.noOfPeriodsValue.MaxLength = 32767
        Me.noOfPeriodsValue.MouseState = MaterialSkin.MouseState.HOVER
        Me.noOfPeriodsValue.Name = "noOfPeriodsValue"
        Me.noOfPeriodsValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.noOfPeriodsValue.SelectedText = ""
        Me.noOfPeriodsValue.SelectionLength = 0
        Me.noOfPeriodsValue.SelectionStart = 0
        Me.noOfPeriodsValue.Size = New System.Drawing.Size(156, 23)
        Me.noOfPeriodsValue.TabIndex = 25
        Me.noOfPeriodsValue.TabStop = False
        Me.noOfPeriodsValue.Text = "8"
        Me.noOfPeriodsValue.UseSystemPasswordChar = False
        '
        'noOfEmployeesValue
        '
        Me.noOfEmployeesValue.Depth = 0
        Me.noOfEmployeesValue.Hint = ""
        Me.noOfEmployeesValue.Location = New System.Drawing.Point(187, 24)
        Me.noOfEmployeesValue.MaxLength = 32767
        Me.noOfEmployeesValue.MouseState = MaterialSkin.MouseState.HOVER
        Me.noOfEmployeesValue.Name = "noOfEmployeesValue"
        Me.noOfEmployeesValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.noOfEmployeesValue.SelectedText = ""
        Me.noOfEmployeesValue.SelectionLength = 0
        Me.noOfEmployeesValue.SelectionStart = 0
        Me.noOfEmployeesValue.Size = New System.Drawing.Size(156, 23)
        Me.noOfEmployeesValue.TabIndex = 24
        Me.noOfEmployeesValue.TabStop = False
        Me.noOfEmployeesValue.Text = "1"
        Me.noOfEmployeesValue.UseSystemPasswordChar = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 56)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(163, 17)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "No of Time Slots / Periods"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 30)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(111, 17)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "No Of Employees"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.adminPassword)
        Me.GroupBox1.Controls.Add(Me.adminFirstName)
        Me.GroupBox1.Controls.Add(Me.adminSecondName)
        Me.GroupBox1.Controls.Add(Me.adminUsername)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(13, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(370, 156)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Admin Information"
        '
        'adminPassword
        '
        Me.adminPassword.Depth = 0
        Me.adminPassword.Hint = ""
        Me.adminPassword.Location = New System.Drawing.Point(128, 104)
        Me.adminPassword.MaxLength = 32767
        Me.adminPassword.MouseState = MaterialSkin.MouseState.HOVER
        Me.adminPassword.Name = "adminPassword"
        Me.adminPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.adminPassword.SelectedText = ""
        Me.adminPassword.SelectionLength = 0
        Me.adminPassword.SelectionStart = 0
        Me.adminPassword.Size = New System.Drawing.Size(156, 23)
        Me.adminPassword.TabIndex = 27
        Me.adminPassword.TabStop = False
        Me.adminPassword.Text = "<PASSWORD>"
        Me.adminPassword.UseSystemPasswordChar = False
        '
        'adminFirstName
        '
        Me.adminFirstName.Cursor = System.Windows.Forms.Cursors.Default
        Me.adminFirstName.Depth = 0
        Me.adminFirstName.Hint = ""
        Me.adminFirstName.Location = New System.Drawing.Point(128, 24)
        Me.adminFirstName.MaxLength = 32767
        Me.adminFirstName.MouseState = MaterialSkin.MouseState.HOVER
        Me.adminFirstName.Name = "adminFirstName"
        Me.adminFirstName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.adminFirstName.SelectedText = ""
        Me.adminFirstName.SelectionLength = 0
        Me.adminFirstName.SelectionStart = 0
        Me.adminFirstName.Size = New System.Drawing.Size(156, 23)
        Me.adminFirstName.TabIndex = 26
        Me.adminFirstName.TabStop = False
        Me.adminFirstName.Text = "Alex"
        Me.adminFirstName.UseSystemPasswordChar = False
        '
        'adminSecondName
        '
        Me.adminSecondName.Depth = 0
        Me.adminSecondName.Hint = ""
        Me.adminSecondName.Location = New System.Drawing.Point(128, 47)
        Me.adminSecondName.MaxLength = 32767
        Me.adminSecondName.MouseState = MaterialSkin.MouseState.HOVER
        Me.adminSecondName.Name = "adminSecondName"
        Me.adminSecondName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.adminSecondName.SelectedText = ""
        Me.adminSecondName.SelectionLength = 0
        Me.adminSecondName.SelectionStart = 0
        Me.adminSecondName.Size = New System.Drawing.Size(156, 23)
        Me.adminSecondName.TabIndex = 25
        Me.adminSecondName.TabStop = False
        Me.adminSecondName.Text = "Morgan"
        Me.adminSecondName.UseSystemPasswordChar = False
        '
        'adminUsername
        '
        Me.adminUsername.Depth = 0
        Me.adminUsername.Hint = ""
        Me.adminUsername.Location = New System.Drawing.Point(128, 76)
        Me.adminUsername.MaxLength = 32767
        Me.adminUsername.MouseState = MaterialSkin.MouseState.HOVER
        Me.adminUsername.Name = "adminUsername"
        Me.adminUsername.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.adminUsername.SelectedText = ""
        Me.adminUsername.SelectionLength = 0
        Me.adminUsername.SelectionStart = 0
        Me.adminUsername.Size = New System.Drawing.Size(156, 23)
        Me.adminUsername.TabIndex = 24
        Me.adminUsername.TabStop = False
        Me.adminUsername.Text = "admin_123"
        Me.adminUsername.UseSystemPasswordChar = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 17)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Password"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(6, 82)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 17)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Username" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(6, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 17)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Second Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 17)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "First Name"
        '
        'page1Header
        '
        Me.page1Header.AutoSize = True
        Me.page1Header.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.page1Header.Location = New System.Drawing.Point(6, 3)
        Me.page1Header.Name = "page1Header"
        Me.page1Header.Size = New System.Drawing.Size(363, 40)
        Me.page1Header.TabIndex = 0
        Me.page1Header.Text = "Please fill up the form below"
        '
        'page_2
        '
        Me.page_2.AutoScroll = True
        Me.page_2.BackColor = System.Drawing.Color.White
        Me.page_2.Controls.Add(Me.page2SecondHeader)
        Me.page_2.Controls.Add(Me.page2Header)
        Me.page_2.Font = New System.Drawing.Font("Segoe UI Light", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.page_2.Location = New System.Drawing.Point(4, 22)
        Me.page_2.Name = "page_2"
        Me.page_2.Padding = New System.Windows.Forms.Padding(3)
        Me.page_2.Size = New System.Drawing.Size(988, 378)
        Me.page_2.TabIndex = 1
        Me.page_2.Text = "page_2"
        '
        'page2SecondHeader
        '
        Me.page2SecondHeader.AutoSize = True
        Me.page2SecondHeader.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.page2SecondHeader.Location = New System.Drawing.Point(10, 48)
        Me.page2SecondHeader.Name = "page2SecondHeader"
        Me.page2SecondHeader.Size = New System.Drawing.Size(251, 17)
        Me.page2SecondHeader.TabIndex = 2
        Me.page2SecondHeader.Text = "Please enter the name of the candidates..."
        '
        'page2Header
        '
        Me.page2Header.AutoSize = True
        Me.page2Header.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.page2Header.Location = New System.Drawing.Point(6, 3)
        Me.page2Header.Name = "page2Header"
        Me.page2Header.Size = New System.Drawing.Size(295, 40)
        Me.page2Header.TabIndex = 1
        Me.page2Header.Text = "Just a few more steps..."
        '
        'page_3
        '
        Me.page_3.AutoScroll = True
        Me.page_3.BackColor = System.Drawing.Color.White
        Me.page_3.Controls.Add(Me.MaterialSingleLineTextField3)
        Me.page_3.Controls.Add(Me.Label15)
        Me.page_3.Controls.Add(Me.Label14)
        Me.page_3.Controls.Add(Me.Label13)
        Me.page_3.Controls.Add(Me.Label7)
        Me.page_3.Controls.Add(Me.Label6)
        Me.page_3.Controls.Add(Me.MaterialSingleLineTextField2)
        Me.page_3.Controls.Add(Me.Label12)
        Me.page_3.Controls.Add(Me.MaterialSingleLineTextField1)
        Me.page_3.Controls.Add(Me.Label11)
        Me.page_3.Controls.Add(Me.page3SecondHeader)
        Me.page_3.Controls.Add(Me.page3header)
        Me.page_3.Location = New System.Drawing.Point(4, 22)
        Me.page_3.Name = "page_3"
        Me.page_3.Padding = New System.Windows.Forms.Padding(3)
        Me.page_3.Size = New System.Drawing.Size(988, 378)
        Me.page_3.TabIndex = 3
        Me.page_3.Text = "page_3"
        '
        'MaterialSingleLineTextField3
        '
        Me.MaterialSingleLineTextField3.Depth = 0
        Me.MaterialSingleLineTextField3.Hint = ""
        Me.MaterialSingleLineTextField3.Location = New System.Drawing.Point(421, 105)
        Me.MaterialSingleLineTextField3.MaxLength = 32767
        Me.MaterialSingleLineTextField3.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialSingleLineTextField3.Name = "MaterialSingleLineTextField3"
        Me.MaterialSingleLineTextField3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MaterialSingleLineTextField3.SelectedText = ""
        Me.MaterialSingleLineTextField3.SelectionLength = 0
        Me.MaterialSingleLineTextField3.SelectionStart = 0
        Me.MaterialSingleLineTextField3.Size = New System.Drawing.Size(81, 23)
        Me.MaterialSingleLineTextField3.TabIndex = 47
        Me.MaterialSingleLineTextField3.TabStop = False
        Me.MaterialSingleLineTextField3.Text = "Alex"
        Me.MaterialSingleLineTextField3.UseSystemPasswordChar = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(325, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 18)
        Me.Label15.TabIndex = 46
        Me.Label15.Text = "-"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(325, 146)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 18)
        Me.Label14.TabIndex = 45
        Me.Label14.Text = "-"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(325, 110)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 18)
        Me.Label13.TabIndex = 44
        Me.Label13.Text = "-"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(447, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 18)
        Me.Label7.TabIndex = 43
        Me.Label7.Text = "To"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(196, 78)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 18)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "From"
        '
        'MaterialSingleLineTextField2
        '
        Me.MaterialSingleLineTextField2.Depth = 0
        Me.MaterialSingleLineTextField2.Hint = ""
        Me.MaterialSingleLineTextField2.Location = New System.Drawing.Point(183, 140)
        Me.MaterialSingleLineTextField2.MaxLength = 32767
        Me.MaterialSingleLineTextField2.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialSingleLineTextField2.Name = "MaterialSingleLineTextField2"
        Me.MaterialSingleLineTextField2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MaterialSingleLineTextField2.SelectedText = ""
        Me.MaterialSingleLineTextField2.SelectionLength = 0
        Me.MaterialSingleLineTextField2.SelectionStart = 0
        Me.MaterialSingleLineTextField2.Size = New System.Drawing.Size(81, 23)
        Me.MaterialSingleLineTextField2.TabIndex = 41
        Me.MaterialSingleLineTextField2.TabStop = False
        Me.MaterialSingleLineTextField2.Text = "Alex"
        Me.MaterialSingleLineTextField2.UseSystemPasswordChar = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(40, 140)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 18)
        Me.Label12.TabIndex = 40
        Me.Label12.Text = "Time Slot 1"
        '
        'MaterialSingleLineTextField1
        '
        Me.MaterialSingleLineTextField1.Depth = 0
        Me.MaterialSingleLineTextField1.Hint = ""
        Me.MaterialSingleLineTextField1.Location = New System.Drawing.Point(183, 105)
        Me.MaterialSingleLineTextField1.MaxLength = 32767
        Me.MaterialSingleLineTextField1.MouseState = MaterialSkin.MouseState.HOVER
        Me.MaterialSingleLineTextField1.Name = "MaterialSingleLineTextField1"
        Me.MaterialSingleLineTextField1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.MaterialSingleLineTextField1.SelectedText = ""
        Me.MaterialSingleLineTextField1.SelectionLength = 0
        Me.MaterialSingleLineTextField1.SelectionStart = 0
        Me.MaterialSingleLineTextField1.Size = New System.Drawing.Size(81, 23)
        Me.MaterialSingleLineTextField1.TabIndex = 39
        Me.MaterialSingleLineTextField1.TabStop = False
        Me.MaterialSingleLineTextField1.Text = "Alex"
        Me.MaterialSingleLineTextField1.UseSystemPasswordChar = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(40, 105)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 18)
        Me.Label11.TabIndex = 38
        Me.Label11.Text = "Time Slot 1"
        '
        'page3SecondHeader
        '
        Me.page3SecondHeader.AutoSize = True
        Me.page3SecondHeader.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.page3SecondHeader.Location = New System.Drawing.Point(5, 59)
        Me.page3SecondHeader.Name = "page3SecondHeader"
        Me.page3SecondHeader.Size = New System.Drawing.Size(304, 17)
        Me.page3SecondHeader.TabIndex = 37
        Me.page3SecondHeader.Text = "Enter the timings of the Time Slots in 24 Hour Type"
        '
        'page3header
        '
        Me.page3header.AutoSize = True
        Me.page3header.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.page3header.Location = New System.Drawing.Point(1, 14)
        Me.page3header.Name = "page3header"
        Me.page3header.Size = New System.Drawing.Size(194, 40)
        Me.page3header.TabIndex = 36
        Me.page3header.Text = "Almost Done..."
        '
        'page_4
        '
        Me.page_4.AutoScroll = True
        Me.page_4.BackColor = System.Drawing.Color.White
        Me.page_4.Controls.Add(Me.Label10)
        Me.page_4.Location = New System.Drawing.Point(4, 22)
        Me.page_4.Name = "page_4"
        Me.page_4.Padding = New System.Windows.Forms.Padding(3)
        Me.page_4.Size = New System.Drawing.Size(988, 378)
        Me.page_4.TabIndex = 2
        Me.page_4.Text = "page_4"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(523, 40)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "We want everything to be ready for you..."
        '
        'microsoftSansSerif11
        '
        Me.microsoftSansSerif11.AutoSize = True
        Me.microsoftSansSerif11.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.microsoftSansSerif11.Location = New System.Drawing.Point(235, 19)
        Me.microsoftSansSerif11.Name = "microsoftSansSerif11"
        Me.microsoftSansSerif11.Size = New System.Drawing.Size(151, 18)
        Me.microsoftSansSerif11.TabIndex = 30
        Me.microsoftSansSerif11.Text = "microsoftSansSerif11"
        Me.microsoftSansSerif11.Visible = False
        '
        'nextPictureBox
        '
        Me.nextPictureBox.Image = My.Resources.Resources.arrow_right_black_144x144
        Me.nextPictureBox.Location = New System.Drawing.Point(500, 503)
        Me.nextPictureBox.Name = "nextPictureBox"
        Me.nextPictureBox.Size = New System.Drawing.Size(48, 41)
        Me.nextPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.nextPictureBox.TabIndex = 36
        Me.nextPictureBox.TabStop = False
        '
        'segoeUI22
        '
        Me.segoeUI22.AutoSize = True
        Me.segoeUI22.Font = New System.Drawing.Font("Segoe UI Light", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.segoeUI22.Location = New System.Drawing.Point(477, 22)
        Me.segoeUI22.Name = "segoeUI22"
        Me.segoeUI22.Size = New System.Drawing.Size(146, 40)
        Me.segoeUI22.TabIndex = 3
        Me.segoeUI22.Text = "segoeUI22"
        Me.segoeUI22.Visible = False
        '
        'segoeUI10
        '
        Me.segoeUI10.AutoSize = True
        Me.segoeUI10.Font = New System.Drawing.Font("Segoe UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.segoeUI10.Location = New System.Drawing.Point(393, 43)
        Me.segoeUI10.Name = "segoeUI10"
        Me.segoeUI10.Size = New System.Drawing.Size(70, 17)
        Me.segoeUI10.TabIndex = 3
        Me.segoeUI10.Text = "segoeUI10"
        Me.segoeUI10.Visible = False
        '
        'userLogoutButton
        '
        Me.userLogoutButton.AutoSize = True
        Me.userLogoutButton.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.userLogoutButton.Depth = 0
        Me.userLogoutButton.Icon = Nothing
        Me.userLogoutButton.Location = New System.Drawing.Point(913, 26)
        Me.userLogoutButton.Margin = New System.Windows.Forms.Padding(4, 6, 4, 6)
        Me.userLogoutButton.MouseState = MaterialSkin.MouseState.HOVER
        Me.userLogoutButton.Name = "userLogoutButton"
        Me.userLogoutButton.Primary = False
        Me.userLogoutButton.Size = New System.Drawing.Size(79, 36)
        Me.userLogoutButton.TabIndex = 37
        Me.userLogoutButton.Text = "GO BACK"
        Me.userLogoutButton.UseVisualStyleBackColor = True
        '
        'accountCreator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1000, 572)
        Me.ControlBox = False
        Me.Controls.Add(Me.userLogoutButton)
        Me.Controls.Add(Me.segoeUI10)
        Me.Controls.Add(Me.segoeUI22)
        Me.Controls.Add(Me.microsoftSansSerif11)
        Me.Controls.Add(Me.nextPictureBox)
        Me.Controls.Add(Me.materialDivider1)
        Me.Controls.Add(Me.registrationProgressBar)
        Me.Controls.Add(Me.segoeUI11)
        Me.Controls.Add(Me.registerTabs)
        Me.Name = "accountCreator"
        Me.Text = "Create A New Account"
        Me.registerTabs.ResumeLayout(False)
        Me.page_1.ResumeLayout(False)
        Me.page_1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.page_2.ResumeLayout(False)
        Me.page_2.PerformLayout()
        Me.page_3.ResumeLayout(False)
        Me.page_3.PerformLayout()
        Me.page_4.ResumeLayout(False)
        Me.page_4.PerformLayout()
        CType(Me.nextPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents materialDivider1 As MaterialSkin.Controls.MaterialDivider
    Private WithEvents registrationProgressBar As MaterialSkin.Controls.MaterialProgressBar
    Friend WithEvents segoeUI11 As Label
    Friend WithEvents registerTabs As MaterialSkin.Controls.MaterialTabControl
    Friend WithEvents page_1 As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents noOfPeriodsValue As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents noOfEmployeesValue As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents adminPassword As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents adminFirstName As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents adminSecondName As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents adminUsername As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents page1Header As Label
    Friend WithEvents page_2 As TabPage
    Friend WithEvents page_4 As TabPage
    Friend WithEvents page_3 As TabPage
    Friend WithEvents nextPictureBox As PictureBox
    Friend WithEvents page2SecondHeader As Label
    Friend WithEvents page2Header As Label
    Friend WithEvents microsoftSansSerif11 As Label
    Friend WithEvents segoeUI22 As Label
    Friend WithEvents segoeUI10 As Label
    Friend WithEvents MaterialSingleLineTextField3 As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents MaterialSingleLineTextField2 As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents Label12 As Label
    Friend WithEvents MaterialSingleLineTextField1 As MaterialSkin.Controls.MaterialSingleLineTextField
    Friend WithEvents Label11 As Label
    Friend WithEvents page3SecondHeader As Label
    Friend WithEvents page3header As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents userLogoutButton As MaterialSkin.Controls.MaterialFlatButton
End Class
