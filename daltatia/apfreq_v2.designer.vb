<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class apfreq_v2
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(apfreq_v2))
        Me.lblhz = New System.Windows.Forms.Label
        Me.lblkhz = New System.Windows.Forms.Label
        Me.lblmhz = New System.Windows.Forms.Label
        Me.lblghz = New System.Windows.Forms.Label
        Me.tb9 = New System.Windows.Forms.TextBox
        Me.tb0 = New System.Windows.Forms.TextBox
        Me.tb1 = New System.Windows.Forms.TextBox
        Me.tb2 = New System.Windows.Forms.TextBox
        Me.tb3 = New System.Windows.Forms.TextBox
        Me.tb4 = New System.Windows.Forms.TextBox
        Me.tb5 = New System.Windows.Forms.TextBox
        Me.tb6 = New System.Windows.Forms.TextBox
        Me.tb7 = New System.Windows.Forms.TextBox
        Me.tb8 = New System.Windows.Forms.TextBox
        Me.lblmmHz = New System.Windows.Forms.Label
        Me.tbK3 = New System.Windows.Forms.TextBox
        Me.tbK2 = New System.Windows.Forms.TextBox
        Me.tbK1 = New System.Windows.Forms.TextBox
        Me.lblpoint = New System.Windows.Forms.Label
        Me.btnDK3 = New System.Windows.Forms.Button
        Me.btnUK3 = New System.Windows.Forms.Button
        Me.btnDK2 = New System.Windows.Forms.Button
        Me.btnUK2 = New System.Windows.Forms.Button
        Me.btnDK1 = New System.Windows.Forms.Button
        Me.btnUK1 = New System.Windows.Forms.Button
        Me.btnD9 = New System.Windows.Forms.Button
        Me.btnU9 = New System.Windows.Forms.Button
        Me.btnD0 = New System.Windows.Forms.Button
        Me.btnU0 = New System.Windows.Forms.Button
        Me.btnD1 = New System.Windows.Forms.Button
        Me.btnU1 = New System.Windows.Forms.Button
        Me.btnD2 = New System.Windows.Forms.Button
        Me.btnU2 = New System.Windows.Forms.Button
        Me.btnD3 = New System.Windows.Forms.Button
        Me.btnU3 = New System.Windows.Forms.Button
        Me.btnD4 = New System.Windows.Forms.Button
        Me.btnU4 = New System.Windows.Forms.Button
        Me.btnD5 = New System.Windows.Forms.Button
        Me.btnU5 = New System.Windows.Forms.Button
        Me.btnD6 = New System.Windows.Forms.Button
        Me.btnU6 = New System.Windows.Forms.Button
        Me.btnD7 = New System.Windows.Forms.Button
        Me.btnU7 = New System.Windows.Forms.Button
        Me.btnD8 = New System.Windows.Forms.Button
        Me.btnU8 = New System.Windows.Forms.Button
        Me.btnD10 = New System.Windows.Forms.Button
        Me.tb10 = New System.Windows.Forms.TextBox
        Me.btnU10 = New System.Windows.Forms.Button
        Me.tHold = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblhz
        '
        Me.lblhz.AutoSize = True
        Me.lblhz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblhz.Location = New System.Drawing.Point(351, 0)
        Me.lblhz.Name = "lblhz"
        Me.lblhz.Size = New System.Drawing.Size(31, 20)
        Me.lblhz.TabIndex = 129
        Me.lblhz.Text = "Hz"
        '
        'lblkhz
        '
        Me.lblkhz.AutoSize = True
        Me.lblkhz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblkhz.Location = New System.Drawing.Point(221, 0)
        Me.lblkhz.Name = "lblkhz"
        Me.lblkhz.Size = New System.Drawing.Size(40, 20)
        Me.lblkhz.TabIndex = 128
        Me.lblkhz.Text = "kHz"
        '
        'lblmhz
        '
        Me.lblmhz.AutoSize = True
        Me.lblmhz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmhz.Location = New System.Drawing.Point(91, 0)
        Me.lblmhz.Name = "lblmhz"
        Me.lblmhz.Size = New System.Drawing.Size(45, 20)
        Me.lblmhz.TabIndex = 127
        Me.lblmhz.Text = "MHz"
        '
        'lblghz
        '
        Me.lblghz.AutoSize = True
        Me.lblghz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblghz.Location = New System.Drawing.Point(1, 0)
        Me.lblghz.Name = "lblghz"
        Me.lblghz.Size = New System.Drawing.Size(45, 20)
        Me.lblghz.TabIndex = 126
        Me.lblghz.Text = "GHz"
        '
        'tb9
        '
        Me.tb9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb9.Location = New System.Drawing.Point(45, 64)
        Me.tb9.MaxLength = 1
        Me.tb9.Name = "tb9"
        Me.tb9.Size = New System.Drawing.Size(36, 30)
        Me.tb9.TabIndex = 96
        Me.tb9.Text = "0"
        Me.tb9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb0
        '
        Me.tb0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb0.Location = New System.Drawing.Point(435, 64)
        Me.tb0.MaxLength = 1
        Me.tb0.Name = "tb0"
        Me.tb0.Size = New System.Drawing.Size(36, 30)
        Me.tb0.TabIndex = 105
        Me.tb0.Text = "0"
        Me.tb0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb1
        '
        Me.tb1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb1.Location = New System.Drawing.Point(395, 64)
        Me.tb1.MaxLength = 1
        Me.tb1.Name = "tb1"
        Me.tb1.Size = New System.Drawing.Size(36, 30)
        Me.tb1.TabIndex = 104
        Me.tb1.Text = "0"
        Me.tb1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb2
        '
        Me.tb2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb2.Location = New System.Drawing.Point(355, 64)
        Me.tb2.MaxLength = 1
        Me.tb2.Name = "tb2"
        Me.tb2.Size = New System.Drawing.Size(36, 30)
        Me.tb2.TabIndex = 103
        Me.tb2.Text = "0"
        Me.tb2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb3
        '
        Me.tb3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb3.Location = New System.Drawing.Point(305, 64)
        Me.tb3.MaxLength = 1
        Me.tb3.Name = "tb3"
        Me.tb3.Size = New System.Drawing.Size(36, 30)
        Me.tb3.TabIndex = 102
        Me.tb3.Text = "0"
        Me.tb3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb4
        '
        Me.tb4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb4.Location = New System.Drawing.Point(265, 64)
        Me.tb4.MaxLength = 1
        Me.tb4.Name = "tb4"
        Me.tb4.Size = New System.Drawing.Size(36, 30)
        Me.tb4.TabIndex = 101
        Me.tb4.Text = "0"
        Me.tb4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb5
        '
        Me.tb5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb5.Location = New System.Drawing.Point(225, 64)
        Me.tb5.MaxLength = 1
        Me.tb5.Name = "tb5"
        Me.tb5.Size = New System.Drawing.Size(36, 30)
        Me.tb5.TabIndex = 100
        Me.tb5.Text = "0"
        Me.tb5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb6
        '
        Me.tb6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb6.Location = New System.Drawing.Point(175, 64)
        Me.tb6.MaxLength = 1
        Me.tb6.Name = "tb6"
        Me.tb6.Size = New System.Drawing.Size(36, 30)
        Me.tb6.TabIndex = 99
        Me.tb6.Text = "0"
        Me.tb6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb7
        '
        Me.tb7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb7.Location = New System.Drawing.Point(135, 64)
        Me.tb7.MaxLength = 1
        Me.tb7.Name = "tb7"
        Me.tb7.Size = New System.Drawing.Size(36, 30)
        Me.tb7.TabIndex = 98
        Me.tb7.Text = "0"
        Me.tb7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tb8
        '
        Me.tb8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb8.Location = New System.Drawing.Point(95, 64)
        Me.tb8.MaxLength = 1
        Me.tb8.Name = "tb8"
        Me.tb8.Size = New System.Drawing.Size(36, 30)
        Me.tb8.TabIndex = 97
        Me.tb8.Text = "0"
        Me.tb8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblmmHz
        '
        Me.lblmmHz.AutoSize = True
        Me.lblmmHz.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblmmHz.Location = New System.Drawing.Point(494, 0)
        Me.lblmmHz.Name = "lblmmHz"
        Me.lblmmHz.Size = New System.Drawing.Size(45, 20)
        Me.lblmmHz.TabIndex = 139
        Me.lblmmHz.Text = "mHz"
        '
        'tbK3
        '
        Me.tbK3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbK3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbK3.Location = New System.Drawing.Point(578, 64)
        Me.tbK3.MaxLength = 1
        Me.tbK3.Name = "tbK3"
        Me.tbK3.Size = New System.Drawing.Size(36, 30)
        Me.tbK3.TabIndex = 132
        Me.tbK3.Text = "0"
        Me.tbK3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbK2
        '
        Me.tbK2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbK2.Location = New System.Drawing.Point(538, 64)
        Me.tbK2.MaxLength = 1
        Me.tbK2.Name = "tbK2"
        Me.tbK2.Size = New System.Drawing.Size(36, 30)
        Me.tbK2.TabIndex = 131
        Me.tbK2.Text = "0"
        Me.tbK2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'tbK1
        '
        Me.tbK1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbK1.Location = New System.Drawing.Point(498, 64)
        Me.tbK1.MaxLength = 1
        Me.tbK1.Name = "tbK1"
        Me.tbK1.Size = New System.Drawing.Size(36, 30)
        Me.tbK1.TabIndex = 130
        Me.tbK1.Text = "0"
        Me.tbK1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblpoint
        '
        Me.lblpoint.AutoSize = True
        Me.lblpoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblpoint.Location = New System.Drawing.Point(477, 68)
        Me.lblpoint.Name = "lblpoint"
        Me.lblpoint.Size = New System.Drawing.Size(16, 24)
        Me.lblpoint.TabIndex = 140
        Me.lblpoint.Text = "."
        '
        'btnDK3
        '
        Me.btnDK3.BackgroundImage = CType(resources.GetObject("btnDK3.BackgroundImage"), System.Drawing.Image)
        Me.btnDK3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDK3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDK3.FlatAppearance.BorderSize = 2
        Me.btnDK3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDK3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDK3.Location = New System.Drawing.Point(578, 100)
        Me.btnDK3.Name = "btnDK3"
        Me.btnDK3.Size = New System.Drawing.Size(36, 35)
        Me.btnDK3.TabIndex = 138
        Me.btnDK3.UseVisualStyleBackColor = True
        '
        'btnUK3
        '
        Me.btnUK3.BackgroundImage = CType(resources.GetObject("btnUK3.BackgroundImage"), System.Drawing.Image)
        Me.btnUK3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUK3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnUK3.FlatAppearance.BorderSize = 2
        Me.btnUK3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUK3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUK3.Location = New System.Drawing.Point(578, 23)
        Me.btnUK3.Name = "btnUK3"
        Me.btnUK3.Size = New System.Drawing.Size(36, 35)
        Me.btnUK3.TabIndex = 137
        Me.btnUK3.UseVisualStyleBackColor = True
        '
        'btnDK2
        '
        Me.btnDK2.BackgroundImage = CType(resources.GetObject("btnDK2.BackgroundImage"), System.Drawing.Image)
        Me.btnDK2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDK2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDK2.FlatAppearance.BorderSize = 2
        Me.btnDK2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDK2.Location = New System.Drawing.Point(538, 100)
        Me.btnDK2.Name = "btnDK2"
        Me.btnDK2.Size = New System.Drawing.Size(36, 35)
        Me.btnDK2.TabIndex = 136
        Me.btnDK2.UseVisualStyleBackColor = True
        '
        'btnUK2
        '
        Me.btnUK2.BackgroundImage = CType(resources.GetObject("btnUK2.BackgroundImage"), System.Drawing.Image)
        Me.btnUK2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUK2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnUK2.FlatAppearance.BorderSize = 2
        Me.btnUK2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUK2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUK2.Location = New System.Drawing.Point(538, 23)
        Me.btnUK2.Name = "btnUK2"
        Me.btnUK2.Size = New System.Drawing.Size(36, 35)
        Me.btnUK2.TabIndex = 135
        Me.btnUK2.UseVisualStyleBackColor = True
        '
        'btnDK1
        '
        Me.btnDK1.BackgroundImage = CType(resources.GetObject("btnDK1.BackgroundImage"), System.Drawing.Image)
        Me.btnDK1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnDK1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnDK1.FlatAppearance.BorderSize = 2
        Me.btnDK1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDK1.Location = New System.Drawing.Point(498, 100)
        Me.btnDK1.Name = "btnDK1"
        Me.btnDK1.Size = New System.Drawing.Size(36, 35)
        Me.btnDK1.TabIndex = 134
        Me.btnDK1.UseVisualStyleBackColor = True
        '
        'btnUK1
        '
        Me.btnUK1.BackgroundImage = CType(resources.GetObject("btnUK1.BackgroundImage"), System.Drawing.Image)
        Me.btnUK1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnUK1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnUK1.FlatAppearance.BorderSize = 2
        Me.btnUK1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnUK1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUK1.Location = New System.Drawing.Point(498, 23)
        Me.btnUK1.Name = "btnUK1"
        Me.btnUK1.Size = New System.Drawing.Size(36, 35)
        Me.btnUK1.TabIndex = 133
        Me.btnUK1.UseVisualStyleBackColor = True
        '
        'btnD9
        '
        Me.btnD9.BackgroundImage = CType(resources.GetObject("btnD9.BackgroundImage"), System.Drawing.Image)
        Me.btnD9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD9.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD9.FlatAppearance.BorderSize = 2
        Me.btnD9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD9.Location = New System.Drawing.Point(45, 100)
        Me.btnD9.Name = "btnD9"
        Me.btnD9.Size = New System.Drawing.Size(36, 35)
        Me.btnD9.TabIndex = 107
        Me.btnD9.UseVisualStyleBackColor = True
        '
        'btnU9
        '
        Me.btnU9.BackColor = System.Drawing.Color.Transparent
        Me.btnU9.BackgroundImage = CType(resources.GetObject("btnU9.BackgroundImage"), System.Drawing.Image)
        Me.btnU9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU9.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU9.FlatAppearance.BorderSize = 2
        Me.btnU9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU9.Location = New System.Drawing.Point(45, 23)
        Me.btnU9.Name = "btnU9"
        Me.btnU9.Size = New System.Drawing.Size(36, 35)
        Me.btnU9.TabIndex = 106
        Me.btnU9.UseVisualStyleBackColor = False
        '
        'btnD0
        '
        Me.btnD0.BackgroundImage = CType(resources.GetObject("btnD0.BackgroundImage"), System.Drawing.Image)
        Me.btnD0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD0.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD0.FlatAppearance.BorderSize = 2
        Me.btnD0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD0.Location = New System.Drawing.Point(435, 100)
        Me.btnD0.Name = "btnD0"
        Me.btnD0.Size = New System.Drawing.Size(36, 35)
        Me.btnD0.TabIndex = 125
        Me.btnD0.UseVisualStyleBackColor = True
        '
        'btnU0
        '
        Me.btnU0.BackgroundImage = CType(resources.GetObject("btnU0.BackgroundImage"), System.Drawing.Image)
        Me.btnU0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU0.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU0.FlatAppearance.BorderSize = 2
        Me.btnU0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU0.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU0.Location = New System.Drawing.Point(435, 23)
        Me.btnU0.Name = "btnU0"
        Me.btnU0.Size = New System.Drawing.Size(36, 35)
        Me.btnU0.TabIndex = 124
        Me.btnU0.UseVisualStyleBackColor = True
        '
        'btnD1
        '
        Me.btnD1.BackgroundImage = CType(resources.GetObject("btnD1.BackgroundImage"), System.Drawing.Image)
        Me.btnD1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD1.FlatAppearance.BorderSize = 2
        Me.btnD1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD1.Location = New System.Drawing.Point(395, 100)
        Me.btnD1.Name = "btnD1"
        Me.btnD1.Size = New System.Drawing.Size(36, 35)
        Me.btnD1.TabIndex = 123
        Me.btnD1.UseVisualStyleBackColor = True
        '
        'btnU1
        '
        Me.btnU1.BackgroundImage = CType(resources.GetObject("btnU1.BackgroundImage"), System.Drawing.Image)
        Me.btnU1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU1.FlatAppearance.BorderSize = 2
        Me.btnU1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU1.Location = New System.Drawing.Point(395, 23)
        Me.btnU1.Name = "btnU1"
        Me.btnU1.Size = New System.Drawing.Size(36, 35)
        Me.btnU1.TabIndex = 122
        Me.btnU1.UseVisualStyleBackColor = True
        '
        'btnD2
        '
        Me.btnD2.BackgroundImage = CType(resources.GetObject("btnD2.BackgroundImage"), System.Drawing.Image)
        Me.btnD2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD2.FlatAppearance.BorderSize = 2
        Me.btnD2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD2.Location = New System.Drawing.Point(355, 100)
        Me.btnD2.Name = "btnD2"
        Me.btnD2.Size = New System.Drawing.Size(36, 35)
        Me.btnD2.TabIndex = 121
        Me.btnD2.UseVisualStyleBackColor = True
        '
        'btnU2
        '
        Me.btnU2.BackgroundImage = CType(resources.GetObject("btnU2.BackgroundImage"), System.Drawing.Image)
        Me.btnU2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU2.FlatAppearance.BorderSize = 2
        Me.btnU2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU2.Location = New System.Drawing.Point(355, 23)
        Me.btnU2.Name = "btnU2"
        Me.btnU2.Size = New System.Drawing.Size(36, 35)
        Me.btnU2.TabIndex = 120
        Me.btnU2.UseVisualStyleBackColor = True
        '
        'btnD3
        '
        Me.btnD3.BackgroundImage = CType(resources.GetObject("btnD3.BackgroundImage"), System.Drawing.Image)
        Me.btnD3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD3.FlatAppearance.BorderSize = 2
        Me.btnD3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD3.Location = New System.Drawing.Point(305, 100)
        Me.btnD3.Name = "btnD3"
        Me.btnD3.Size = New System.Drawing.Size(36, 35)
        Me.btnD3.TabIndex = 119
        Me.btnD3.UseVisualStyleBackColor = True
        '
        'btnU3
        '
        Me.btnU3.BackgroundImage = CType(resources.GetObject("btnU3.BackgroundImage"), System.Drawing.Image)
        Me.btnU3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU3.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU3.FlatAppearance.BorderSize = 2
        Me.btnU3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU3.Location = New System.Drawing.Point(305, 23)
        Me.btnU3.Name = "btnU3"
        Me.btnU3.Size = New System.Drawing.Size(36, 35)
        Me.btnU3.TabIndex = 118
        Me.btnU3.UseVisualStyleBackColor = True
        '
        'btnD4
        '
        Me.btnD4.BackgroundImage = CType(resources.GetObject("btnD4.BackgroundImage"), System.Drawing.Image)
        Me.btnD4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD4.FlatAppearance.BorderSize = 2
        Me.btnD4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD4.Location = New System.Drawing.Point(265, 100)
        Me.btnD4.Name = "btnD4"
        Me.btnD4.Size = New System.Drawing.Size(36, 35)
        Me.btnD4.TabIndex = 117
        Me.btnD4.UseVisualStyleBackColor = True
        '
        'btnU4
        '
        Me.btnU4.BackgroundImage = CType(resources.GetObject("btnU4.BackgroundImage"), System.Drawing.Image)
        Me.btnU4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU4.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU4.FlatAppearance.BorderSize = 2
        Me.btnU4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU4.Location = New System.Drawing.Point(265, 23)
        Me.btnU4.Name = "btnU4"
        Me.btnU4.Size = New System.Drawing.Size(36, 35)
        Me.btnU4.TabIndex = 116
        Me.btnU4.UseVisualStyleBackColor = True
        '
        'btnD5
        '
        Me.btnD5.BackgroundImage = CType(resources.GetObject("btnD5.BackgroundImage"), System.Drawing.Image)
        Me.btnD5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD5.FlatAppearance.BorderSize = 2
        Me.btnD5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD5.Location = New System.Drawing.Point(225, 100)
        Me.btnD5.Name = "btnD5"
        Me.btnD5.Size = New System.Drawing.Size(36, 35)
        Me.btnD5.TabIndex = 115
        Me.btnD5.UseVisualStyleBackColor = True
        '
        'btnU5
        '
        Me.btnU5.BackgroundImage = CType(resources.GetObject("btnU5.BackgroundImage"), System.Drawing.Image)
        Me.btnU5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU5.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU5.FlatAppearance.BorderSize = 2
        Me.btnU5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU5.Location = New System.Drawing.Point(225, 23)
        Me.btnU5.Name = "btnU5"
        Me.btnU5.Size = New System.Drawing.Size(36, 35)
        Me.btnU5.TabIndex = 114
        Me.btnU5.UseVisualStyleBackColor = True
        '
        'btnD6
        '
        Me.btnD6.BackgroundImage = CType(resources.GetObject("btnD6.BackgroundImage"), System.Drawing.Image)
        Me.btnD6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD6.FlatAppearance.BorderSize = 2
        Me.btnD6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD6.Location = New System.Drawing.Point(175, 100)
        Me.btnD6.Name = "btnD6"
        Me.btnD6.Size = New System.Drawing.Size(36, 35)
        Me.btnD6.TabIndex = 113
        Me.btnD6.UseVisualStyleBackColor = True
        '
        'btnU6
        '
        Me.btnU6.BackgroundImage = CType(resources.GetObject("btnU6.BackgroundImage"), System.Drawing.Image)
        Me.btnU6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU6.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU6.FlatAppearance.BorderSize = 2
        Me.btnU6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU6.Location = New System.Drawing.Point(175, 23)
        Me.btnU6.Name = "btnU6"
        Me.btnU6.Size = New System.Drawing.Size(36, 35)
        Me.btnU6.TabIndex = 112
        Me.btnU6.UseVisualStyleBackColor = True
        '
        'btnD7
        '
        Me.btnD7.BackgroundImage = CType(resources.GetObject("btnD7.BackgroundImage"), System.Drawing.Image)
        Me.btnD7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD7.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD7.FlatAppearance.BorderSize = 2
        Me.btnD7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD7.Location = New System.Drawing.Point(135, 100)
        Me.btnD7.Name = "btnD7"
        Me.btnD7.Size = New System.Drawing.Size(36, 35)
        Me.btnD7.TabIndex = 111
        Me.btnD7.UseVisualStyleBackColor = True
        '
        'btnU7
        '
        Me.btnU7.BackgroundImage = CType(resources.GetObject("btnU7.BackgroundImage"), System.Drawing.Image)
        Me.btnU7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU7.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU7.FlatAppearance.BorderSize = 2
        Me.btnU7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU7.Location = New System.Drawing.Point(135, 23)
        Me.btnU7.Name = "btnU7"
        Me.btnU7.Size = New System.Drawing.Size(36, 35)
        Me.btnU7.TabIndex = 110
        Me.btnU7.UseVisualStyleBackColor = True
        '
        'btnD8
        '
        Me.btnD8.BackgroundImage = CType(resources.GetObject("btnD8.BackgroundImage"), System.Drawing.Image)
        Me.btnD8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD8.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD8.FlatAppearance.BorderSize = 2
        Me.btnD8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD8.Location = New System.Drawing.Point(95, 100)
        Me.btnD8.Name = "btnD8"
        Me.btnD8.Size = New System.Drawing.Size(36, 35)
        Me.btnD8.TabIndex = 109
        Me.btnD8.UseVisualStyleBackColor = True
        '
        'btnU8
        '
        Me.btnU8.BackgroundImage = CType(resources.GetObject("btnU8.BackgroundImage"), System.Drawing.Image)
        Me.btnU8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU8.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU8.FlatAppearance.BorderSize = 2
        Me.btnU8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU8.Location = New System.Drawing.Point(95, 23)
        Me.btnU8.Name = "btnU8"
        Me.btnU8.Size = New System.Drawing.Size(36, 35)
        Me.btnU8.TabIndex = 108
        Me.btnU8.UseVisualStyleBackColor = True
        '
        'btnD10
        '
        Me.btnD10.BackgroundImage = CType(resources.GetObject("btnD10.BackgroundImage"), System.Drawing.Image)
        Me.btnD10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnD10.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnD10.FlatAppearance.BorderSize = 2
        Me.btnD10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnD10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnD10.Location = New System.Drawing.Point(5, 100)
        Me.btnD10.Name = "btnD10"
        Me.btnD10.Size = New System.Drawing.Size(36, 35)
        Me.btnD10.TabIndex = 143
        Me.btnD10.UseVisualStyleBackColor = True
        '
        'tb10
        '
        Me.tb10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tb10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tb10.Location = New System.Drawing.Point(5, 64)
        Me.tb10.MaxLength = 1
        Me.tb10.Name = "tb10"
        Me.tb10.Size = New System.Drawing.Size(36, 30)
        Me.tb10.TabIndex = 141
        Me.tb10.Text = "1"
        Me.tb10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btnU10
        '
        Me.btnU10.BackColor = System.Drawing.Color.Transparent
        Me.btnU10.BackgroundImage = CType(resources.GetObject("btnU10.BackgroundImage"), System.Drawing.Image)
        Me.btnU10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnU10.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnU10.FlatAppearance.BorderSize = 2
        Me.btnU10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnU10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnU10.Location = New System.Drawing.Point(5, 23)
        Me.btnU10.Name = "btnU10"
        Me.btnU10.Size = New System.Drawing.Size(36, 35)
        Me.btnU10.TabIndex = 142
        Me.btnU10.UseVisualStyleBackColor = False
        '
        'apfreq_v2
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.Controls.Add(Me.btnD10)
        Me.Controls.Add(Me.tb10)
        Me.Controls.Add(Me.btnU10)
        Me.Controls.Add(Me.lblpoint)
        Me.Controls.Add(Me.lblmmHz)
        Me.Controls.Add(Me.btnDK3)
        Me.Controls.Add(Me.tbK3)
        Me.Controls.Add(Me.btnUK3)
        Me.Controls.Add(Me.btnDK2)
        Me.Controls.Add(Me.tbK2)
        Me.Controls.Add(Me.btnUK2)
        Me.Controls.Add(Me.btnDK1)
        Me.Controls.Add(Me.tbK1)
        Me.Controls.Add(Me.btnUK1)
        Me.Controls.Add(Me.lblhz)
        Me.Controls.Add(Me.lblkhz)
        Me.Controls.Add(Me.lblmhz)
        Me.Controls.Add(Me.lblghz)
        Me.Controls.Add(Me.btnD9)
        Me.Controls.Add(Me.tb9)
        Me.Controls.Add(Me.btnU9)
        Me.Controls.Add(Me.btnD0)
        Me.Controls.Add(Me.tb0)
        Me.Controls.Add(Me.btnU0)
        Me.Controls.Add(Me.btnD1)
        Me.Controls.Add(Me.tb1)
        Me.Controls.Add(Me.btnU1)
        Me.Controls.Add(Me.btnD2)
        Me.Controls.Add(Me.tb2)
        Me.Controls.Add(Me.btnU2)
        Me.Controls.Add(Me.btnD3)
        Me.Controls.Add(Me.tb3)
        Me.Controls.Add(Me.btnU3)
        Me.Controls.Add(Me.btnD4)
        Me.Controls.Add(Me.tb4)
        Me.Controls.Add(Me.btnU4)
        Me.Controls.Add(Me.btnD5)
        Me.Controls.Add(Me.tb5)
        Me.Controls.Add(Me.btnU5)
        Me.Controls.Add(Me.btnD6)
        Me.Controls.Add(Me.tb6)
        Me.Controls.Add(Me.btnU6)
        Me.Controls.Add(Me.btnD7)
        Me.Controls.Add(Me.tb7)
        Me.Controls.Add(Me.btnU7)
        Me.Controls.Add(Me.btnD8)
        Me.Controls.Add(Me.tb8)
        Me.Controls.Add(Me.btnU8)
        Me.Name = "apfreq_v2"
        Me.Size = New System.Drawing.Size(629, 142)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblhz As System.Windows.Forms.Label
    Friend WithEvents lblkhz As System.Windows.Forms.Label
    Friend WithEvents lblmhz As System.Windows.Forms.Label
    Friend WithEvents lblghz As System.Windows.Forms.Label
    Friend WithEvents btnD9 As System.Windows.Forms.Button
    Friend WithEvents tb9 As System.Windows.Forms.TextBox
    Friend WithEvents btnU9 As System.Windows.Forms.Button
    Friend WithEvents btnD0 As System.Windows.Forms.Button
    Friend WithEvents tb0 As System.Windows.Forms.TextBox
    Friend WithEvents btnU0 As System.Windows.Forms.Button
    Friend WithEvents btnD1 As System.Windows.Forms.Button
    Friend WithEvents tb1 As System.Windows.Forms.TextBox
    Friend WithEvents btnU1 As System.Windows.Forms.Button
    Friend WithEvents btnD2 As System.Windows.Forms.Button
    Friend WithEvents tb2 As System.Windows.Forms.TextBox
    Friend WithEvents btnU2 As System.Windows.Forms.Button
    Friend WithEvents btnD3 As System.Windows.Forms.Button
    Friend WithEvents tb3 As System.Windows.Forms.TextBox
    Friend WithEvents btnU3 As System.Windows.Forms.Button
    Friend WithEvents btnD4 As System.Windows.Forms.Button
    Friend WithEvents tb4 As System.Windows.Forms.TextBox
    Friend WithEvents btnU4 As System.Windows.Forms.Button
    Friend WithEvents btnD5 As System.Windows.Forms.Button
    Friend WithEvents tb5 As System.Windows.Forms.TextBox
    Friend WithEvents btnU5 As System.Windows.Forms.Button
    Friend WithEvents btnD6 As System.Windows.Forms.Button
    Friend WithEvents tb6 As System.Windows.Forms.TextBox
    Friend WithEvents btnU6 As System.Windows.Forms.Button
    Friend WithEvents btnD7 As System.Windows.Forms.Button
    Friend WithEvents tb7 As System.Windows.Forms.TextBox
    Friend WithEvents btnU7 As System.Windows.Forms.Button
    Friend WithEvents btnD8 As System.Windows.Forms.Button
    Friend WithEvents tb8 As System.Windows.Forms.TextBox
    Friend WithEvents btnU8 As System.Windows.Forms.Button
    Friend WithEvents lblmmHz As System.Windows.Forms.Label
    Friend WithEvents btnDK3 As System.Windows.Forms.Button
    Friend WithEvents tbK3 As System.Windows.Forms.TextBox
    Friend WithEvents btnUK3 As System.Windows.Forms.Button
    Friend WithEvents btnDK2 As System.Windows.Forms.Button
    Friend WithEvents tbK2 As System.Windows.Forms.TextBox
    Friend WithEvents btnUK2 As System.Windows.Forms.Button
    Friend WithEvents btnDK1 As System.Windows.Forms.Button
    Friend WithEvents tbK1 As System.Windows.Forms.TextBox
    Friend WithEvents btnUK1 As System.Windows.Forms.Button
    Friend WithEvents lblpoint As System.Windows.Forms.Label
    Friend WithEvents btnD10 As System.Windows.Forms.Button
    Friend WithEvents tb10 As System.Windows.Forms.TextBox
    Friend WithEvents btnU10 As System.Windows.Forms.Button
    Friend WithEvents tHold As System.Windows.Forms.Timer

End Class
