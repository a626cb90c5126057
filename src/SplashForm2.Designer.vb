<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SplashForm2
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
  Friend WithEvents VersionLabel As System.Windows.Forms.Label
  Friend WithEvents LblCreatedBy As System.Windows.Forms.Label
  Friend WithEvents TitleLabel As System.Windows.Forms.Label
  Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents InfoLayout As System.Windows.Forms.TableLayoutPanel

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SplashForm2))
    Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
    Me.InfoLayout = New System.Windows.Forms.TableLayoutPanel()
    Me.VersionLabel = New System.Windows.Forms.Label()
    Me.LblCreatedBy = New System.Windows.Forms.Label()
    Me.TitleLabel = New System.Windows.Forms.Label()
    Me.DisplayTimer = New System.Windows.Forms.Timer(Me.components)
    Me.MainLayout.SuspendLayout()
    Me.InfoLayout.SuspendLayout()
    Me.SuspendLayout()
    '
    'MainLayout
    '
    Me.MainLayout.BackgroundImage = CType(resources.GetObject("TableLayoutPanel1.BackgroundImage"), System.Drawing.Image)
    Me.MainLayout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
    Me.MainLayout.ColumnCount = 2
    Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 243.0!))
    Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
    Me.MainLayout.Controls.Add(Me.InfoLayout, 1, 1)
    Me.MainLayout.Controls.Add(Me.TitleLabel, 1, 0)
    Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
    Me.MainLayout.Location = New System.Drawing.Point(0, 0)
    Me.MainLayout.Name = "TableLayoutPanel1"
    Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 218.0!))
    Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
    Me.MainLayout.Size = New System.Drawing.Size(496, 303)
    Me.MainLayout.TabIndex = 0
    '
    'InfoLayout
    '
    Me.InfoLayout.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.InfoLayout.BackColor = System.Drawing.Color.Transparent
    Me.InfoLayout.ColumnCount = 1
    Me.InfoLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 247.0!))
    Me.InfoLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 142.0!))
    Me.InfoLayout.Controls.Add(Me.VersionLabel, 0, 0)
    Me.InfoLayout.Controls.Add(Me.LblCreatedBy, 0, 1)
    Me.InfoLayout.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.InfoLayout.Location = New System.Drawing.Point(246, 221)
    Me.InfoLayout.Name = "TableLayoutPanel2"
    Me.InfoLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
    Me.InfoLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
    Me.InfoLayout.Size = New System.Drawing.Size(247, 79)
    Me.InfoLayout.TabIndex = 1
    '
    'VersionLabel
    '
    Me.VersionLabel.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.VersionLabel.BackColor = System.Drawing.Color.Transparent
    Me.VersionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.VersionLabel.Location = New System.Drawing.Point(3, 9)
    Me.VersionLabel.Name = "lblVersion"
    Me.VersionLabel.Size = New System.Drawing.Size(241, 20)
    Me.VersionLabel.TabIndex = 1
    Me.VersionLabel.Text = "Version x"
    '
    'LblCreatedBy
    '
    Me.LblCreatedBy.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.LblCreatedBy.BackColor = System.Drawing.Color.Transparent
    Me.LblCreatedBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.LblCreatedBy.Location = New System.Drawing.Point(3, 39)
    Me.LblCreatedBy.Name = "LblCreatedBy"
    Me.LblCreatedBy.Size = New System.Drawing.Size(241, 40)
    Me.LblCreatedBy.TabIndex = 2
    Me.LblCreatedBy.Text = "Created By Torratix"
    '
    'TitleLabel
    '
    Me.TitleLabel.Anchor = System.Windows.Forms.AnchorStyles.None
    Me.TitleLabel.BackColor = System.Drawing.Color.Transparent
    Me.TitleLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.TitleLabel.Location = New System.Drawing.Point(246, 3)
    Me.TitleLabel.Name = "LblTitle"
    Me.TitleLabel.Size = New System.Drawing.Size(247, 212)
    Me.TitleLabel.TabIndex = 0
    Me.TitleLabel.Text = "Email Message Tool"
    Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.BottomLeft
    '
    'DisplayTimer
    '
    Me.DisplayTimer.Interval = 1500
    '
    'SplashForm2
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(496, 303)
    Me.ControlBox = False
    Me.Controls.Add(Me.MainLayout)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.MaximizeBox = False
    Me.MinimizeBox = False
    Me.Name = "Form1"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.MainLayout.ResumeLayout(False)
    Me.InfoLayout.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents DisplayTimer As System.Windows.Forms.Timer

End Class
