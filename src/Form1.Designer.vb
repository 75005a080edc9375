<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.btnCalculate = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExampleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.picBottomAd = New System.Windows.Forms.PictureBox()
        Me.picRightAd = New System.Windows.Forms.PictureBox()
        Me.picLeftAd = New System.Windows.Forms.PictureBox()
        Me.pnlMain = New System.Windows.Forms.Panel()
        Me.txtGuarantee = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPrice = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGuarantee3 = New System.Windows.Forms.TextBox()
        Me.lblGuarantee3 = New System.Windows.Forms.Label()
        Me.txtGuarantee2 = New System.Windows.Forms.TextBox()
        Me.lblGuarantee2 = New System.Windows.Forms.Label()
        Me.txtGuarantee1 = New System.Windows.Forms.TextBox()
        Me.lblGuarantee1 = New System.Windows.Forms.Label()
        Me.txtProduct = New System.Windows.Forms.TextBox()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.txtDummy = New System.Windows.Forms.TextBox()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.picBottomAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRightAd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLeftAd, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCalculate
        '
        Me.btnCalculate.BackColor = System.Drawing.Color.LightGreen
        Me.btnCalculate.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.btnCalculate.Location = New System.Drawing.Point(298, 123)
        Me.btnCalculate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCalculate.Name = "btnCalculate"
        Me.btnCalculate.Size = New System.Drawing.Size(133, 36)
        Me.btnCalculate.TabIndex = 4
        Me.btnCalculate.Text = "GENERATE"
        Me.btnCalculate.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.HelpToolStripMenuItem, Me.ExampleToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(1089, 24)
        Me.MenuStrip1.TabIndex = 0
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.OptionsToolStripMenuItem.Text = "File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(93, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.HelpToolStripMenuItem.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(107, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'ExampleToolStripMenuItem
        '
        Me.ExampleToolStripMenuItem.Name = "ExampleToolStripMenuItem"
        Me.ExampleToolStripMenuItem.Size = New System.Drawing.Size(64, 20)
        Me.ExampleToolStripMenuItem.Text = "Example"
        Me.ExampleToolStripMenuItem.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'picBottomAd
        '
        Me.picBottomAd.Location = New System.Drawing.Point(181, 545)
        Me.picBottomAd.Name = "picBottomAd"
        Me.picBottomAd.Size = New System.Drawing.Size(728, 90)
        Me.picBottomAd.TabIndex = 438
        Me.picBottomAd.TabStop = False
        '
        'picRightAd
        '
        Me.picRightAd.Location = New System.Drawing.Point(919, 35)
        Me.picRightAd.Name = "picRightAd"
        Me.picRightAd.Size = New System.Drawing.Size(160, 600)
        Me.picRightAd.TabIndex = 439
        Me.picRightAd.TabStop = False
        '
        'picLeftAd
        '
        Me.picLeftAd.Location = New System.Drawing.Point(11, 35)
        Me.picLeftAd.Name = "picLeftAd"
        Me.picLeftAd.Size = New System.Drawing.Size(160, 600)
        Me.picLeftAd.TabIndex = 440
        Me.picLeftAd.TabStop = False
        '
        'pnlMain
        '
        Me.pnlMain.Controls.Add(Me.txtGuarantee)
        Me.pnlMain.Controls.Add(Me.Label2)
        Me.pnlMain.Controls.Add(Me.txtPrice)
        Me.pnlMain.Controls.Add(Me.Label1)
        Me.pnlMain.Controls.Add(Me.txtGuarantee3)
        Me.pnlMain.Controls.Add(Me.lblGuarantee3)
        Me.pnlMain.Controls.Add(Me.txtGuarantee2)
        Me.pnlMain.Controls.Add(Me.lblGuarantee2)
        Me.pnlMain.Controls.Add(Me.txtGuarantee1)
        Me.pnlMain.Controls.Add(Me.lblGuarantee1)
        Me.pnlMain.Controls.Add(Me.txtProduct)
        Me.pnlMain.Controls.Add(Me.lblProduct)
        Me.pnlMain.Controls.Add(Me.btnCalculate)
        Me.pnlMain.Controls.Add(Me.txtDummy)
        Me.pnlMain.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pnlMain.Location = New System.Drawing.Point(181, 34)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.Size = New System.Drawing.Size(728, 510)
        Me.pnlMain.TabIndex = 441
        '
        'txtGuarantee
        '
        Me.txtGuarantee.Location = New System.Drawing.Point(321, 77)
        Me.txtGuarantee.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGuarantee.Name = "txtGuarantee"
        Me.txtGuarantee.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGuarantee.Size = New System.Drawing.Size(174, 25)
        Me.txtGuarantee.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(233, 81)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 17)
        Me.Label2.TabIndex = 31
        Me.Label2.Text = "Guarantee:"
        '
        'txtPrice
        '
        Me.txtPrice.Location = New System.Drawing.Point(321, 44)
        Me.txtPrice.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtPrice.Name = "txtPrice"
        Me.txtPrice.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPrice.Size = New System.Drawing.Size(174, 25)
        Me.txtPrice.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(233, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 17)
        Me.Label1.TabIndex = 29
        Me.Label1.Text = "Price:"
        '
        'txtGuarantee3
        '
        Me.txtGuarantee3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuarantee3.Location = New System.Drawing.Point(49, 412)
        Me.txtGuarantee3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGuarantee3.Multiline = True
        Me.txtGuarantee3.Name = "txtGuarantee3"
        Me.txtGuarantee3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGuarantee3.Size = New System.Drawing.Size(633, 85)
        Me.txtGuarantee3.TabIndex = 7
        '
        'lblGuarantee3
        '
        Me.lblGuarantee3.AutoSize = True
        Me.lblGuarantee3.Location = New System.Drawing.Point(46, 391)
        Me.lblGuarantee3.Name = "lblGuarantee3"
        Me.lblGuarantee3.Size = New System.Drawing.Size(92, 17)
        Me.lblGuarantee3.TabIndex = 27
        Me.lblGuarantee3.Text = "Guarantee 3:"
        '
        'txtGuarantee2
        '
        Me.txtGuarantee2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuarantee2.Location = New System.Drawing.Point(49, 303)
        Me.txtGuarantee2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGuarantee2.Multiline = True
        Me.txtGuarantee2.Name = "txtGuarantee2"
        Me.txtGuarantee2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGuarantee2.Size = New System.Drawing.Size(633, 85)
        Me.txtGuarantee2.TabIndex = 6
        '
        'lblGuarantee2
        '
        Me.lblGuarantee2.AutoSize = True
        Me.lblGuarantee2.Location = New System.Drawing.Point(46, 282)
        Me.lblGuarantee2.Name = "lblGuarantee2"
        Me.lblGuarantee2.Size = New System.Drawing.Size(92, 17)
        Me.lblGuarantee2.TabIndex = 25
        Me.lblGuarantee2.Text = "Guarantee 2:"
        '
        'txtGuarantee1
        '
        Me.txtGuarantee1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGuarantee1.Location = New System.Drawing.Point(49, 193)
        Me.txtGuarantee1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtGuarantee1.Multiline = True
        Me.txtGuarantee1.Name = "txtGuarantee1"
        Me.txtGuarantee1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtGuarantee1.Size = New System.Drawing.Size(633, 85)
        Me.txtGuarantee1.TabIndex = 5
        '
        'lblGuarantee1
        '
        Me.lblGuarantee1.AutoSize = True
        Me.lblGuarantee1.Location = New System.Drawing.Point(46, 172)
        Me.lblGuarantee1.Name = "lblGuarantee1"
        Me.lblGuarantee1.Size = New System.Drawing.Size(92, 17)
        Me.lblGuarantee1.TabIndex = 23
        Me.lblGuarantee1.Text = "Guarantee 1:"
        '
        'txtProduct
        '
        Me.txtProduct.Location = New System.Drawing.Point(321, 11)
        Me.txtProduct.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtProduct.Size = New System.Drawing.Size(174, 25)
        Me.txtProduct.TabIndex = 1
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.Location = New System.Drawing.Point(233, 15)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(63, 17)
        Me.lblProduct.TabIndex = 19
        Me.lblProduct.Text = "Product:"
        '
        'txtDummy
        '
        Me.txtDummy.Location = New System.Drawing.Point(277, 236)
        Me.txtDummy.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtDummy.Name = "txtDummy"
        Me.txtDummy.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDummy.Size = New System.Drawing.Size(52, 25)
        Me.txtDummy.TabIndex = 0
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1089, 645)
        Me.Controls.Add(Me.picLeftAd)
        Me.Controls.Add(Me.picRightAd)
        Me.Controls.Add(Me.picBottomAd)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.pnlMain)
        Me.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Guarantee Generator"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.picBottomAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRightAd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLeftAd, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlMain.ResumeLayout(False)
        Me.pnlMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCalculate As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents picBottomAd As System.Windows.Forms.PictureBox
    Friend WithEvents picRightAd As System.Windows.Forms.PictureBox
    Friend WithEvents picLeftAd As System.Windows.Forms.PictureBox
    Friend WithEvents pnlMain As System.Windows.Forms.Panel
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtProduct As System.Windows.Forms.TextBox
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents txtGuarantee3 As System.Windows.Forms.TextBox
    Friend WithEvents lblGuarantee3 As System.Windows.Forms.Label
    Friend WithEvents txtGuarantee2 As System.Windows.Forms.TextBox
    Friend WithEvents lblGuarantee2 As System.Windows.Forms.Label
    Friend WithEvents txtGuarantee1 As System.Windows.Forms.TextBox
    Friend WithEvents lblGuarantee1 As System.Windows.Forms.Label
    Friend WithEvents ExampleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtGuarantee As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDummy As System.Windows.Forms.TextBox

End Class
