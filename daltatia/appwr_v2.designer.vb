<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class appwr_v2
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(appwr_v2))
        Me.btnplusminus = New System.Windows.Forms.Button()
        Me.lblpoint = New System.Windows.Forms.Label()
        Me.lbldbm = New System.Windows.Forms.Label()
        Me.btndbmm_0 = New System.Windows.Forms.Button()
        Me.txtdbm_0 = New System.Windows.Forms.TextBox()
        Me.btndbmp_0 = New System.Windows.Forms.Button()
        Me.btndbmm_1 = New System.Windows.Forms.Button()
        Me.txtdbm_1 = New System.Windows.Forms.TextBox()
        Me.btndbmp_1 = New System.Windows.Forms.Button()
        Me.btndbmm_2 = New System.Windows.Forms.Button()
        Me.txtdbm_2 = New System.Windows.Forms.TextBox()
        Me.btndbmp_2 = New System.Windows.Forms.Button()
        Me.t_1_p = New System.Windows.Forms.Timer(Me.components)
        Me.t_1_m = New System.Windows.Forms.Timer(Me.components)
        Me.t_2_p = New System.Windows.Forms.Timer(Me.components)
        Me.t_2_m = New System.Windows.Forms.Timer(Me.components)
        Me.t_3_p = New System.Windows.Forms.Timer(Me.components)
        Me.t_3_m = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'btnplusminus
        '
        Me.btnplusminus.FlatAppearance.BorderSize = 0
        Me.btnplusminus.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnplusminus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnplusminus.Location = New System.Drawing.Point(3, 31)
        Me.btnplusminus.Name = "btnplusminus"
        Me.btnplusminus.Size = New System.Drawing.Size(20, 20)
        Me.btnplusminus.TabIndex = 110
        Me.btnplusminus.Text = "+"
        Me.btnplusminus.UseVisualStyleBackColor = True
        '
        'lblpoint
        '
        Me.lblpoint.AutoSize = True
        Me.lblpoint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpoint.Location = New System.Drawing.Point(85, 35)
        Me.lblpoint.Name = "lblpoint"
        Me.lblpoint.Size = New System.Drawing.Size(10, 13)
        Me.lblpoint.TabIndex = 109
        Me.lblpoint.Text = "."
        '
        'lbldbm
        '
        Me.lbldbm.AutoSize = True
        Me.lbldbm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbldbm.Location = New System.Drawing.Point(129, 38)
        Me.lbldbm.Name = "lbldbm"
        Me.lbldbm.Size = New System.Drawing.Size(28, 13)
        Me.lbldbm.TabIndex = 108
        Me.lbldbm.Text = "dBm"
        '
        'btndbmm_0
        '
        Me.btndbmm_0.BackgroundImage = CType(resources.GetObject("btndbmm_0.BackgroundImage"), System.Drawing.Image)
        Me.btndbmm_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btndbmm_0.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btndbmm_0.FlatAppearance.BorderSize = 2
        Me.btndbmm_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndbmm_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndbmm_0.Location = New System.Drawing.Point(101, 57)
        Me.btndbmm_0.Name = "btndbmm_0"
        Me.btndbmm_0.Size = New System.Drawing.Size(22, 22)
        Me.btndbmm_0.TabIndex = 107
        Me.btndbmm_0.UseVisualStyleBackColor = True
        '
        'txtdbm_0
        '
        Me.txtdbm_0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdbm_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdbm_0.Location = New System.Drawing.Point(101, 31)
        Me.txtdbm_0.MaxLength = 1
        Me.txtdbm_0.Name = "txtdbm_0"
        Me.txtdbm_0.Size = New System.Drawing.Size(22, 20)
        Me.txtdbm_0.TabIndex = 101
        Me.txtdbm_0.Text = "0"
        Me.txtdbm_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btndbmp_0
        '
        Me.btndbmp_0.BackgroundImage = CType(resources.GetObject("btndbmp_0.BackgroundImage"), System.Drawing.Image)
        Me.btndbmp_0.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btndbmp_0.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btndbmp_0.FlatAppearance.BorderSize = 2
        Me.btndbmp_0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndbmp_0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndbmp_0.Location = New System.Drawing.Point(101, 3)
        Me.btndbmp_0.Name = "btndbmp_0"
        Me.btndbmp_0.Size = New System.Drawing.Size(22, 22)
        Me.btndbmp_0.TabIndex = 106
        Me.btndbmp_0.UseVisualStyleBackColor = True
        '
        'btndbmm_1
        '
        Me.btndbmm_1.BackgroundImage = CType(resources.GetObject("btndbmm_1.BackgroundImage"), System.Drawing.Image)
        Me.btndbmm_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btndbmm_1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btndbmm_1.FlatAppearance.BorderSize = 2
        Me.btndbmm_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndbmm_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndbmm_1.Location = New System.Drawing.Point(57, 57)
        Me.btndbmm_1.Name = "btndbmm_1"
        Me.btndbmm_1.Size = New System.Drawing.Size(22, 22)
        Me.btndbmm_1.TabIndex = 105
        Me.btndbmm_1.UseVisualStyleBackColor = True
        '
        'txtdbm_1
        '
        Me.txtdbm_1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdbm_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdbm_1.Location = New System.Drawing.Point(57, 31)
        Me.txtdbm_1.MaxLength = 1
        Me.txtdbm_1.Name = "txtdbm_1"
        Me.txtdbm_1.Size = New System.Drawing.Size(22, 20)
        Me.txtdbm_1.TabIndex = 100
        Me.txtdbm_1.Text = "0"
        Me.txtdbm_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btndbmp_1
        '
        Me.btndbmp_1.BackgroundImage = CType(resources.GetObject("btndbmp_1.BackgroundImage"), System.Drawing.Image)
        Me.btndbmp_1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btndbmp_1.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btndbmp_1.FlatAppearance.BorderSize = 2
        Me.btndbmp_1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndbmp_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndbmp_1.Location = New System.Drawing.Point(57, 3)
        Me.btndbmp_1.Name = "btndbmp_1"
        Me.btndbmp_1.Size = New System.Drawing.Size(22, 22)
        Me.btndbmp_1.TabIndex = 104
        Me.btndbmp_1.UseVisualStyleBackColor = True
        '
        'btndbmm_2
        '
        Me.btndbmm_2.BackgroundImage = CType(resources.GetObject("btndbmm_2.BackgroundImage"), System.Drawing.Image)
        Me.btndbmm_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btndbmm_2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btndbmm_2.FlatAppearance.BorderSize = 2
        Me.btndbmm_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndbmm_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndbmm_2.Location = New System.Drawing.Point(29, 57)
        Me.btndbmm_2.Name = "btndbmm_2"
        Me.btndbmm_2.Size = New System.Drawing.Size(22, 22)
        Me.btndbmm_2.TabIndex = 103
        Me.btndbmm_2.UseVisualStyleBackColor = True
        '
        'txtdbm_2
        '
        Me.txtdbm_2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtdbm_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdbm_2.Location = New System.Drawing.Point(29, 31)
        Me.txtdbm_2.MaxLength = 1
        Me.txtdbm_2.Name = "txtdbm_2"
        Me.txtdbm_2.Size = New System.Drawing.Size(22, 20)
        Me.txtdbm_2.TabIndex = 99
        Me.txtdbm_2.Text = "0"
        Me.txtdbm_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'btndbmp_2
        '
        Me.btndbmp_2.BackgroundImage = CType(resources.GetObject("btndbmp_2.BackgroundImage"), System.Drawing.Image)
        Me.btndbmp_2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btndbmp_2.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btndbmp_2.FlatAppearance.BorderSize = 2
        Me.btndbmp_2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndbmp_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btndbmp_2.Location = New System.Drawing.Point(29, 3)
        Me.btndbmp_2.Name = "btndbmp_2"
        Me.btndbmp_2.Size = New System.Drawing.Size(22, 22)
        Me.btndbmp_2.TabIndex = 102
        Me.btndbmp_2.UseVisualStyleBackColor = True
        '
        'appwr_v2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnplusminus)
        Me.Controls.Add(Me.lblpoint)
        Me.Controls.Add(Me.lbldbm)
        Me.Controls.Add(Me.btndbmm_0)
        Me.Controls.Add(Me.txtdbm_0)
        Me.Controls.Add(Me.btndbmp_0)
        Me.Controls.Add(Me.btndbmm_1)
        Me.Controls.Add(Me.txtdbm_1)
        Me.Controls.Add(Me.btndbmp_1)
        Me.Controls.Add(Me.btndbmm_2)
        Me.Controls.Add(Me.txtdbm_2)
        Me.Controls.Add(Me.btndbmp_2)
        Me.Name = "appwr_v2"
        Me.Size = New System.Drawing.Size(160, 81)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnplusminus As System.Windows.Forms.Button
    Friend WithEvents lblpoint As System.Windows.Forms.Label
    Friend WithEvents lbldbm As System.Windows.Forms.Label
    Friend WithEvents btndbmm_0 As System.Windows.Forms.Button
    Friend WithEvents txtdbm_0 As System.Windows.Forms.TextBox
    Friend WithEvents btndbmp_0 As System.Windows.Forms.Button
    Friend WithEvents btndbmm_1 As System.Windows.Forms.Button
    Friend WithEvents txtdbm_1 As System.Windows.Forms.TextBox
    Friend WithEvents btndbmp_1 As System.Windows.Forms.Button
    Friend WithEvents btndbmm_2 As System.Windows.Forms.Button
    Friend WithEvents txtdbm_2 As System.Windows.Forms.TextBox
    Friend WithEvents btndbmp_2 As System.Windows.Forms.Button
    Friend WithEvents t_1_p As System.Windows.Forms.Timer
    Friend WithEvents t_1_m As System.Windows.Forms.Timer
    Friend WithEvents t_2_p As System.Windows.Forms.Timer
    Friend WithEvents t_2_m As System.Windows.Forms.Timer
    Friend WithEvents t_3_p As System.Windows.Forms.Timer
    Friend WithEvents t_3_m As System.Windows.Forms.Timer

End Class
