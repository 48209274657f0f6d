<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox1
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
    Friend WithEvents TableLayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents LabelProductName As System.Windows.Forms.Label
    Friend WithEvents LabelVersion As System.Windows.Forms.Label
    Friend WithEvents LabelCompanyName As System.Windows.Forms.Label
    Friend WithEvents OKButton As System.Windows.Forms.Button
    Friend WithEvents LabelCopyright As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AboutBox1))
		Me.TableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
		Me.LogoPictureBox = New System.Windows.Forms.PictureBox
		Me.LabelProductName = New System.Windows.Forms.Label
		Me.LabelVersion = New System.Windows.Forms.Label
		Me.LabelCopyright = New System.Windows.Forms.Label
		Me.LabelCompanyName = New System.Windows.Forms.Label
		Me.VisitAMLinkLabel = New System.Windows.Forms.LinkLabel
		Me.VisitMSLinkLabel = New System.Windows.Forms.LinkLabel
		Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
		Me.OKButton = New System.Windows.Forms.Button
		Me.SSOnlineLinkLabel = New System.Windows.Forms.LinkLabel
		Me.ContactLinkLabel = New System.Windows.Forms.LinkLabel
		Me.TableLayoutPanel.SuspendLayout()
		CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.TableLayoutPanel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'TableLayoutPanel
		'
		Me.TableLayoutPanel.ColumnCount = 2
		Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.45727!))
		Me.TableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 76.54273!))
		Me.TableLayoutPanel.Controls.Add(Me.LogoPictureBox, 0, 0)
		Me.TableLayoutPanel.Controls.Add(Me.LabelProductName, 1, 0)
		Me.TableLayoutPanel.Controls.Add(Me.LabelVersion, 1, 1)
		Me.TableLayoutPanel.Controls.Add(Me.LabelCopyright, 1, 2)
		Me.TableLayoutPanel.Controls.Add(Me.LabelCompanyName, 1, 3)
		Me.TableLayoutPanel.Controls.Add(Me.VisitAMLinkLabel, 0, 5)
		Me.TableLayoutPanel.Controls.Add(Me.VisitMSLinkLabel, 0, 4)
		Me.TableLayoutPanel.Controls.Add(Me.TableLayoutPanel1, 0, 6)
		Me.TableLayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel.Location = New System.Drawing.Point(9, 9)
		Me.TableLayoutPanel.Name = "TableLayoutPanel"
		Me.TableLayoutPanel.RowCount = 7
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle())
		Me.TableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
		Me.TableLayoutPanel.Size = New System.Drawing.Size(456, 338)
		Me.TableLayoutPanel.TabIndex = 0
		'
		'LogoPictureBox
		'
		Me.LogoPictureBox.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LogoPictureBox.Image = My.Resources.ClientImage
		Me.LogoPictureBox.Location = New System.Drawing.Point(3, 3)
		Me.LogoPictureBox.Name = "LogoPictureBox"
		Me.TableLayoutPanel.SetRowSpan(Me.LogoPictureBox, 4)
		Me.LogoPictureBox.Size = New System.Drawing.Size(100, 74)
		Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
		Me.LogoPictureBox.TabIndex = 0
		Me.LogoPictureBox.TabStop = False
		'
		'LabelProductName
		'
		Me.LabelProductName.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LabelProductName.Location = New System.Drawing.Point(112, 0)
		Me.LabelProductName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
		Me.LabelProductName.MaximumSize = New System.Drawing.Size(0, 17)
		Me.LabelProductName.Name = "LabelProductName"
		Me.LabelProductName.Size = New System.Drawing.Size(341, 17)
		Me.LabelProductName.TabIndex = 0
		Me.LabelProductName.Text = "Product Name"
		Me.LabelProductName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LabelVersion
		'
		Me.LabelVersion.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LabelVersion.Location = New System.Drawing.Point(112, 20)
		Me.LabelVersion.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
		Me.LabelVersion.MaximumSize = New System.Drawing.Size(0, 17)
		Me.LabelVersion.Name = "LabelVersion"
		Me.LabelVersion.Size = New System.Drawing.Size(341, 17)
		Me.LabelVersion.TabIndex = 0
		Me.LabelVersion.Text = "Version"
		Me.LabelVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LabelCopyright
		'
		Me.LabelCopyright.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LabelCopyright.Location = New System.Drawing.Point(112, 40)
		Me.LabelCopyright.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
		Me.LabelCopyright.MaximumSize = New System.Drawing.Size(0, 17)
		Me.LabelCopyright.Name = "LabelCopyright"
		Me.LabelCopyright.Size = New System.Drawing.Size(341, 17)
		Me.LabelCopyright.TabIndex = 0
		Me.LabelCopyright.Text = "Copyright"
		Me.LabelCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'LabelCompanyName
		'
		Me.LabelCompanyName.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LabelCompanyName.Location = New System.Drawing.Point(112, 60)
		Me.LabelCompanyName.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
		Me.LabelCompanyName.MaximumSize = New System.Drawing.Size(0, 17)
		Me.LabelCompanyName.Name = "LabelCompanyName"
		Me.LabelCompanyName.Size = New System.Drawing.Size(341, 17)
		Me.LabelCompanyName.TabIndex = 0
		Me.LabelCompanyName.Text = "Company Name"
		Me.LabelCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'VisitAMLinkLabel
		'
		Me.VisitAMLinkLabel.AutoSize = True
		Me.VisitAMLinkLabel.BackColor = System.Drawing.Color.Transparent
		Me.VisitAMLinkLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.TableLayoutPanel.SetColumnSpan(Me.VisitAMLinkLabel, 2)
		Me.VisitAMLinkLabel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.VisitAMLinkLabel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.VisitAMLinkLabel.ForeColor = System.Drawing.Color.Black
		Me.VisitAMLinkLabel.Image = CType(resources.GetObject("VisitAMLinkLabel.Image"), System.Drawing.Image)
		Me.VisitAMLinkLabel.LinkArea = New System.Windows.Forms.LinkArea(831, 25)
		Me.VisitAMLinkLabel.Location = New System.Drawing.Point(3, 145)
		Me.VisitAMLinkLabel.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
		Me.VisitAMLinkLabel.Name = "VisitAMLinkLabel"
		Me.VisitAMLinkLabel.Size = New System.Drawing.Size(450, 154)
		Me.VisitAMLinkLabel.TabIndex = 2
		Me.VisitAMLinkLabel.TabStop = True
		Me.VisitAMLinkLabel.Tag = ""
		Me.VisitAMLinkLabel.Text = resources.GetString("VisitAMLinkLabel.Text")
		Me.VisitAMLinkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.VisitAMLinkLabel.UseCompatibleTextRendering = True
		'
		'VisitMSLinkLabel
		'
		Me.VisitMSLinkLabel.AutoSize = True
		Me.TableLayoutPanel.SetColumnSpan(Me.VisitMSLinkLabel, 2)
		Me.VisitMSLinkLabel.Dock = System.Windows.Forms.DockStyle.Fill
		Me.VisitMSLinkLabel.LinkArea = New System.Windows.Forms.LinkArea(685, 54)
		Me.VisitMSLinkLabel.Location = New System.Drawing.Point(3, 90)
		Me.VisitMSLinkLabel.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
		Me.VisitMSLinkLabel.Name = "VisitMSLinkLabel"
		Me.VisitMSLinkLabel.Size = New System.Drawing.Size(450, 45)
		Me.VisitMSLinkLabel.TabIndex = 3
		Me.VisitMSLinkLabel.Tag = "http://www.microsoft.com/msagent/downloads/user.aspx#character"
		Me.VisitMSLinkLabel.Text = resources.GetString("VisitMSLinkLabel.Text")
		Me.VisitMSLinkLabel.UseCompatibleTextRendering = True
		'
		'TableLayoutPanel1
		'
		Me.TableLayoutPanel1.AutoSize = True
		Me.TableLayoutPanel1.ColumnCount = 3
		Me.TableLayoutPanel.SetColumnSpan(Me.TableLayoutPanel1, 2)
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
		Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.33333!))
		Me.TableLayoutPanel1.Controls.Add(Me.OKButton, 2, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.SSOnlineLinkLabel, 1, 0)
		Me.TableLayoutPanel1.Controls.Add(Me.ContactLinkLabel, 0, 0)
		Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 302)
		Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
		Me.TableLayoutPanel1.RowCount = 1
		Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
		Me.TableLayoutPanel1.Size = New System.Drawing.Size(450, 33)
		Me.TableLayoutPanel1.TabIndex = 1
		'
		'OKButton
		'
		Me.OKButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.OKButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.OKButton.Location = New System.Drawing.Point(375, 10)
		Me.OKButton.Margin = New System.Windows.Forms.Padding(0)
		Me.OKButton.Name = "OKButton"
		Me.OKButton.Size = New System.Drawing.Size(75, 23)
		Me.OKButton.TabIndex = 0
		Me.OKButton.Text = "&OK"
		'
		'SSOnlineLinkLabel
		'
		Me.SSOnlineLinkLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.SSOnlineLinkLabel.Image = CType(resources.GetObject("SSOnlineLinkLabel.Image"), System.Drawing.Image)
		Me.SSOnlineLinkLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.SSOnlineLinkLabel.Location = New System.Drawing.Point(153, 7)
		Me.SSOnlineLinkLabel.Name = "SSOnlineLinkLabel"
		Me.SSOnlineLinkLabel.Size = New System.Drawing.Size(127, 26)
		Me.SSOnlineLinkLabel.TabIndex = 2
		Me.SSOnlineLinkLabel.TabStop = True
		Me.SSOnlineLinkLabel.Tag = ""
		Me.SSOnlineLinkLabel.Text = "Screen Shot Online…"
		Me.SSOnlineLinkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'ContactLinkLabel
		'
		Me.ContactLinkLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.ContactLinkLabel.Image = CType(resources.GetObject("ContactLinkLabel.Image"), System.Drawing.Image)
		Me.ContactLinkLabel.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.ContactLinkLabel.Location = New System.Drawing.Point(3, 7)
		Me.ContactLinkLabel.Name = "ContactLinkLabel"
		Me.ContactLinkLabel.Size = New System.Drawing.Size(133, 26)
		Me.ContactLinkLabel.TabIndex = 1
		Me.ContactLinkLabel.TabStop = True
		Me.ContactLinkLabel.Tag = ""
		Me.ContactLinkLabel.Text = "info@contact.example"
		Me.ContactLinkLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'AboutBox1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.CancelButton = Me.OKButton
		Me.ClientSize = New System.Drawing.Size(474, 430)
		Me.Controls.Add(Me.TableLayoutPanel)
		Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "AboutBox1"
		Me.Padding = New System.Windows.Forms.Padding(9)
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "About"
		Me.TopMost = True
		Me.TableLayoutPanel.ResumeLayout(False)
		Me.TableLayoutPanel.PerformLayout()
		CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
		Me.TableLayoutPanel1.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents ContactLinkLabel As System.Windows.Forms.LinkLabel
	Friend WithEvents VisitAMLinkLabel As System.Windows.Forms.LinkLabel
	Friend WithEvents VisitMSLinkLabel As System.Windows.Forms.LinkLabel
	Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
	Friend WithEvents SSOnlineLinkLabel As System.Windows.Forms.LinkLabel

End Class
