Option Strict On
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.logoImage = New System.Windows.Forms.PictureBox()
        Me.lblNetFrameworkVersion = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblProgramName = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblCopyrightNotice = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        CType(Me.logoImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'logoImage
        '
        Me.logoImage.BackgroundImage = My.Resources.Resources.Alrolor_LOGO_100px3
        Me.logoImage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.logoImage.ErrorImage = Nothing
        Me.logoImage.InitialImage = Nothing
        Me.logoImage.Location = New System.Drawing.Point(330, 26)
        Me.logoImage.Name = "logoImage"
        Me.logoImage.Size = New System.Drawing.Size(168, 87)
        Me.logoImage.TabIndex = 24
        Me.logoImage.TabStop = False
        '
        'lblNetFrameworkVersion
        '
        Me.lblNetFrameworkVersion.AutoSize = True
        Me.lblNetFrameworkVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetFrameworkVersion.Location = New System.Drawing.Point(161, 92)
        Me.lblNetFrameworkVersion.Name = "lblNetFrameworkVersion"
        Me.lblNetFrameworkVersion.Size = New System.Drawing.Size(19, 16)
        Me.lblNetFrameworkVersion.TabIndex = 50
        Me.lblNetFrameworkVersion.Text = "---"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(21, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(59, 16)
        Me.Label6.TabIndex = 49
        Me.Label6.Text = "Program"
        '
        'lblProgramName
        '
        Me.lblProgramName.AutoSize = True
        Me.lblProgramName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProgramName.Location = New System.Drawing.Point(161, 26)
        Me.lblProgramName.Name = "lblProgramName"
        Me.lblProgramName.Size = New System.Drawing.Size(117, 16)
        Me.lblProgramName.TabIndex = 48
        Me.lblProgramName.Text = "Signal Source GUI"
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(21, 92)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(134, 19)
        Me.Label7.TabIndex = 47
        Me.Label7.Text = ".NET Framework"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(161, 70)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(19, 16)
        Me.lblDate.TabIndex = 46
        Me.lblDate.Text = "---"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(21, 70)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 16)
        Me.Label8.TabIndex = 45
        Me.Label8.Text = "Date"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.Location = New System.Drawing.Point(161, 48)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(19, 16)
        Me.lblVersion.TabIndex = 44
        Me.lblVersion.Text = "---"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(21, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 16)
        Me.Label9.TabIndex = 43
        Me.Label9.Text = "Version"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(382, 205)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(117, 34)
        Me.btnOK.TabIndex = 52
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblCopyrightNotice
        '
        Me.lblCopyrightNotice.AutoSize = True
        Me.lblCopyrightNotice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCopyrightNotice.Location = New System.Drawing.Point(21, 148)
        Me.lblCopyrightNotice.Name = "lblCopyrightNotice"
        Me.lblCopyrightNotice.Size = New System.Drawing.Size(189, 16)
        Me.lblCopyrightNotice.TabIndex = 53
        Me.lblCopyrightNotice.Text = "(C) Keysight Technologies"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(318, 116)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(169, 18)
        Me.LinkLabel1.TabIndex = 54
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "http://www.keysight.com"
        '
        'AboutBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(524, 256)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.lblCopyrightNotice)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblNetFrameworkVersion)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblProgramName)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblVersion)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.logoImage)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(540, 295)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(540, 295)
        Me.Name = "AboutBox"
        Me.Padding = New System.Windows.Forms.Padding(9)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Signal Source GUI"
        CType(Me.logoImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents logoImage As PictureBox
    Public WithEvents lblNetFrameworkVersion As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents lblProgramName As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents lblDate As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents lblVersion As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents btnOK As Button
    Public WithEvents lblCopyrightNotice As Label
    Friend WithEvents LinkLabel1 As LinkLabel
End Class
