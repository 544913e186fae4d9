<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ZoomSettingsDialog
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ZoomSettingsDialog))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.OK_Button = New System.Windows.Forms.Button
        Me.grpStandardZoomLevel = New System.Windows.Forms.GroupBox
        Me.lblPerc = New System.Windows.Forms.Label
        Me.ListBoxPercentage = New System.Windows.Forms.ListBox
        Me.btn75Perc = New System.Windows.Forms.RadioButton
        Me.btn100Perc = New System.Windows.Forms.RadioButton
        Me.btn200Perc = New System.Windows.Forms.RadioButton
        Me.ComboBoxCharSize = New System.Windows.Forms.ComboBox
        Me.lblCharSize = New System.Windows.Forms.Label
        Me.TableLayoutPanel1.SuspendLayout()
        Me.grpStandardZoomLevel.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'grpStandardZoomLevel
        '
        Me.grpStandardZoomLevel.Controls.Add(Me.lblPerc)
        Me.grpStandardZoomLevel.Controls.Add(Me.ListBoxPercentage)
        Me.grpStandardZoomLevel.Controls.Add(Me.btn75Perc)
        Me.grpStandardZoomLevel.Controls.Add(Me.btn100Perc)
        Me.grpStandardZoomLevel.Controls.Add(Me.btn200Perc)
        resources.ApplyResources(Me.grpStandardZoomLevel, "grpStandardZoomLevel")
        Me.grpStandardZoomLevel.Name = "grpStandardZoomLevel"
        Me.grpStandardZoomLevel.TabStop = False
        '
        'lblPerc
        '
        resources.ApplyResources(Me.lblPerc, "lblPerc")
        Me.lblPerc.Name = "lblPerc"
        '
        'ListBoxPercentage
        '
        resources.ApplyResources(Me.ListBoxPercentage, "ListBoxPercentage")
        Me.ListBoxPercentage.FormattingEnabled = True
        Me.ListBoxPercentage.Name = "ListBoxPercentage"
        '
        'btn75Perc
        '
        resources.ApplyResources(Me.btn75Perc, "btn75Perc")
        Me.btn75Perc.Name = "btn75Perc"
        Me.btn75Perc.TabStop = True
        Me.btn75Perc.UseVisualStyleBackColor = True
        '
        'btn100Perc
        '
        resources.ApplyResources(Me.btn100Perc, "btn100Perc")
        Me.btn100Perc.Name = "btn100Perc"
        Me.btn100Perc.TabStop = True
        Me.btn100Perc.UseVisualStyleBackColor = True
        '
        'btn200Perc
        '
        resources.ApplyResources(Me.btn200Perc, "btn200Perc")
        Me.btn200Perc.Name = "btn200Perc"
        Me.btn200Perc.TabStop = True
        Me.btn200Perc.UseVisualStyleBackColor = True
        '
        'ComboBoxCharSize
        '
        Me.ComboBoxCharSize.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxCharSize, "ComboBoxCharSize")
        Me.ComboBoxCharSize.Name = "ComboBoxCharSize"
        '
        'lblCharSize
        '
        resources.ApplyResources(Me.lblCharSize, "lblCharSize")
        Me.lblCharSize.Name = "lblCharSize"
        '
        'ZoomSettingsDialog
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.lblCharSize)
        Me.Controls.Add(Me.ComboBoxCharSize)
        Me.Controls.Add(Me.grpStandardZoomLevel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ZoomSettingsDialog"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.grpStandardZoomLevel.ResumeLayout(False)
        Me.grpStandardZoomLevel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents grpStandardZoomLevel As System.Windows.Forms.GroupBox
    Friend WithEvents btn75Perc As System.Windows.Forms.RadioButton
    Friend WithEvents btn100Perc As System.Windows.Forms.RadioButton
    Friend WithEvents btn200Perc As System.Windows.Forms.RadioButton
    Friend WithEvents lblPerc As System.Windows.Forms.Label
    Friend WithEvents ListBoxPercentage As System.Windows.Forms.ListBox
    Friend WithEvents ComboBoxCharSize As System.Windows.Forms.ComboBox
    Friend WithEvents lblCharSize As System.Windows.Forms.Label

End Class
