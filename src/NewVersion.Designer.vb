<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewVersion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewVersion))
        Me.MainLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.NotesTextBox = New System.Windows.Forms.TextBox()
        Me.ButtonLayout = New System.Windows.Forms.TableLayoutPanel()
        Me.CancelButton = New System.Windows.Forms.Button()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.ProgressIndicator = New System.Windows.Forms.ProgressBar()
        Me.StatusLabel = New System.Windows.Forms.Label()
        Me.MainLayout.SuspendLayout()
        Me.ButtonLayout.SuspendLayout()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.ColumnCount = 1
        Me.MainLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.Controls.Add(Me.NotesTextBox, 0, 0)
        Me.MainLayout.Controls.Add(Me.ButtonLayout, 0, 3)
        Me.MainLayout.Controls.Add(Me.ProgressIndicator, 0, 1)
        Me.MainLayout.Controls.Add(Me.StatusLabel, 0, 2)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 0)
        Me.MainLayout.Margin = New System.Windows.Forms.Padding(0)
        Me.MainLayout.Name = "TableLayoutPanel1"
        Me.MainLayout.RowCount = 4
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 17.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.MainLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.MainLayout.Size = New System.Drawing.Size(461, 293)
        Me.MainLayout.TabIndex = 1
        '
        'NotesTextBox
        '
        Me.NotesTextBox.BackColor = System.Drawing.Color.White
        Me.NotesTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.NotesTextBox.Location = New System.Drawing.Point(0, 0)
        Me.NotesTextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.NotesTextBox.Multiline = True
        Me.NotesTextBox.Name = "TextBox1"
        Me.NotesTextBox.ReadOnly = True
        Me.NotesTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.NotesTextBox.Size = New System.Drawing.Size(461, 218)
        Me.NotesTextBox.TabIndex = 1
        Me.NotesTextBox.TabStop = False
        '
        'ButtonLayout
        '
        Me.ButtonLayout.ColumnCount = 2
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.79953!))
        Me.ButtonLayout.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 66.20047!))
        Me.ButtonLayout.Controls.Add(Me.CancelButton, 0, 0)
        Me.ButtonLayout.Controls.Add(Me.OkButton, 1, 0)
        Me.ButtonLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ButtonLayout.Location = New System.Drawing.Point(0, 257)
        Me.ButtonLayout.Margin = New System.Windows.Forms.Padding(0)
        Me.ButtonLayout.Name = "TableLayoutPanel2"
        Me.ButtonLayout.RowCount = 1
        Me.ButtonLayout.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.ButtonLayout.Size = New System.Drawing.Size(461, 36)
        Me.ButtonLayout.TabIndex = 2
        '
        'CancelButton
        '
        Me.CancelButton.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Location = New System.Drawing.Point(3, 5)
        Me.CancelButton.Name = "Cancel_Button"
        Me.CancelButton.Size = New System.Drawing.Size(141, 26)
        Me.CancelButton.TabIndex = 1
        Me.CancelButton.Text = "&Cancel"
        '
        'OkButton
        '
        Me.OkButton.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.OkButton.BackColor = System.Drawing.SystemColors.Control
        Me.OkButton.Location = New System.Drawing.Point(274, 5)
        Me.OkButton.Name = "OK_Button"
        Me.OkButton.Size = New System.Drawing.Size(184, 26)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "&Download & Install"
        Me.OkButton.UseVisualStyleBackColor = False
        '
        'ProgressIndicator
        '
        Me.ProgressIndicator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ProgressIndicator.Location = New System.Drawing.Point(3, 221)
        Me.ProgressIndicator.Name = "ProgBar"
        Me.ProgressIndicator.Size = New System.Drawing.Size(455, 16)
        Me.ProgressIndicator.TabIndex = 3
        '
        'StatusLabel
        '
        Me.StatusLabel.AutoSize = True
        Me.StatusLabel.Location = New System.Drawing.Point(3, 240)
        Me.StatusLabel.Name = "LblStatus"
        Me.StatusLabel.Size = New System.Drawing.Size(0, 13)
        Me.StatusLabel.TabIndex = 4
        '
        'NewVersion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(461, 293)
        Me.ControlBox = False
        Me.Controls.Add(Me.MainLayout)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "NewVersion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Neue Version"
        Me.TopMost = True
        Me.MainLayout.ResumeLayout(False)
        Me.MainLayout.PerformLayout()
        Me.ButtonLayout.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents NotesTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ButtonLayout As System.Windows.Forms.TableLayoutPanel
    Friend Shadows WithEvents CancelButton As System.Windows.Forms.Button
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents ProgressIndicator As System.Windows.Forms.ProgressBar
    Friend WithEvents StatusLabel As Label
End Class
