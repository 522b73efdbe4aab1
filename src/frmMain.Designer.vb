<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Me.lstEntries = New System.Windows.Forms.ListBox()
        Me.lblApplication = New System.Windows.Forms.Label()
        Me.txtApplication = New System.Windows.Forms.TextBox()
        Me.lblArguments = New System.Windows.Forms.Label()
        Me.txtArguments = New System.Windows.Forms.TextBox()
        Me.chkSunday = New System.Windows.Forms.CheckBox()
        Me.chkMonday = New System.Windows.Forms.CheckBox()
        Me.chkTuesday = New System.Windows.Forms.CheckBox()
        Me.chkWednesday = New System.Windows.Forms.CheckBox()
        Me.chkThursday = New System.Windows.Forms.CheckBox()
        Me.chkFriday = New System.Windows.Forms.CheckBox()
        Me.chkSaturday = New System.Windows.Forms.CheckBox()
        Me.txtSunday = New System.Windows.Forms.TextBox()
        Me.txtMonday = New System.Windows.Forms.TextBox()
        Me.txtTuesday = New System.Windows.Forms.TextBox()
        Me.txtWednesday = New System.Windows.Forms.TextBox()
        Me.txtThursday = New System.Windows.Forms.TextBox()
        Me.txtFriday = New System.Windows.Forms.TextBox()
        Me.txtSaturday = New System.Windows.Forms.TextBox()
        Me.chkEnabled = New System.Windows.Forms.CheckBox()
        Me.chkStartUp = New System.Windows.Forms.CheckBox()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnRemove = New System.Windows.Forms.Button()
        Me.btnLoadSkin = New System.Windows.Forms.Button()
        Me.chkDisabled = New System.Windows.Forms.CheckBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SuspendLayout()
        '
        'lstEntries
        '
        Me.lstEntries.Location = New System.Drawing.Point(12, 12)
        Me.lstEntries.Name = "lstEntries"
        Me.lstEntries.Size = New System.Drawing.Size(436, 134)
        Me.lstEntries.IntegralHeight = False
        '
        'lblApplication
        '
        Me.lblApplication.Location = New System.Drawing.Point(12, 158)
        Me.lblApplication.Name = "lblApplication"
        Me.lblApplication.Size = New System.Drawing.Size(72, 20)
        Me.lblApplication.Text = "Application:"
        '
        'txtApplication
        '
        Me.txtApplication.Location = New System.Drawing.Point(90, 155)
        Me.txtApplication.Name = "txtApplication"
        Me.txtApplication.Size = New System.Drawing.Size(358, 20)
        '
        'lblArguments
        '
        Me.lblArguments.Location = New System.Drawing.Point(12, 186)
        Me.lblArguments.Name = "lblArguments"
        Me.lblArguments.Size = New System.Drawing.Size(72, 20)
        Me.lblArguments.Text = "Arguments:"
        '
        'txtArguments
        '
        Me.txtArguments.Location = New System.Drawing.Point(90, 183)
        Me.txtArguments.Name = "txtArguments"
        Me.txtArguments.Size = New System.Drawing.Size(358, 20)
        '
        'chkSunday
        '
        Me.chkSunday.Location = New System.Drawing.Point(12, 212)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(58, 22)
        Me.chkSunday.Text = "Sun"
        Me.chkSunday.Checked = True
        '
        'chkMonday
        '
        Me.chkMonday.Location = New System.Drawing.Point(74, 212)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(58, 22)
        Me.chkMonday.Text = "Mon"
        Me.chkMonday.Checked = True
        '
        'chkTuesday
        '
        Me.chkTuesday.Location = New System.Drawing.Point(136, 212)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(58, 22)
        Me.chkTuesday.Text = "Tue"
        Me.chkTuesday.Checked = True
        '
        'chkWednesday
        '
        Me.chkWednesday.Location = New System.Drawing.Point(198, 212)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(58, 22)
        Me.chkWednesday.Text = "Wed"
        Me.chkWednesday.Checked = True
        '
        'chkThursday
        '
        Me.chkThursday.Location = New System.Drawing.Point(260, 212)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(58, 22)
        Me.chkThursday.Text = "Thu"
        Me.chkThursday.Checked = True
        '
        'chkFriday
        '
        Me.chkFriday.Location = New System.Drawing.Point(322, 212)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(58, 22)
        Me.chkFriday.Text = "Fri"
        Me.chkFriday.Checked = True
        '
        'chkSaturday
        '
        Me.chkSaturday.Location = New System.Drawing.Point(384, 212)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(58, 22)
        Me.chkSaturday.Text = "Sat"
        Me.chkSaturday.Checked = True
        '
        'txtSunday
        '
        Me.txtSunday.Location = New System.Drawing.Point(12, 236)
        Me.txtSunday.Name = "txtSunday"
        Me.txtSunday.Size = New System.Drawing.Size(58, 20)
        Me.txtSunday.Text = "00:00:00"
        '
        'txtMonday
        '
        Me.txtMonday.Location = New System.Drawing.Point(74, 236)
        Me.txtMonday.Name = "txtMonday"
        Me.txtMonday.Size = New System.Drawing.Size(58, 20)
        Me.txtMonday.Text = "00:00:00"
        '
        'txtTuesday
        '
        Me.txtTuesday.Location = New System.Drawing.Point(136, 236)
        Me.txtTuesday.Name = "txtTuesday"
        Me.txtTuesday.Size = New System.Drawing.Size(58, 20)
        Me.txtTuesday.Text = "00:00:00"
        '
        'txtWednesday
        '
        Me.txtWednesday.Location = New System.Drawing.Point(198, 236)
        Me.txtWednesday.Name = "txtWednesday"
        Me.txtWednesday.Size = New System.Drawing.Size(58, 20)
        Me.txtWednesday.Text = "00:00:00"
        '
        'txtThursday
        '
        Me.txtThursday.Location = New System.Drawing.Point(260, 236)
        Me.txtThursday.Name = "txtThursday"
        Me.txtThursday.Size = New System.Drawing.Size(58, 20)
        Me.txtThursday.Text = "00:00:00"
        '
        'txtFriday
        '
        Me.txtFriday.Location = New System.Drawing.Point(322, 236)
        Me.txtFriday.Name = "txtFriday"
        Me.txtFriday.Size = New System.Drawing.Size(58, 20)
        Me.txtFriday.Text = "00:00:00"
        '
        'txtSaturday
        '
        Me.txtSaturday.Location = New System.Drawing.Point(384, 236)
        Me.txtSaturday.Name = "txtSaturday"
        Me.txtSaturday.Size = New System.Drawing.Size(58, 20)
        Me.txtSaturday.Text = "00:00:00"
        '
        'chkEnabled
        '
        Me.chkEnabled.Location = New System.Drawing.Point(12, 268)
        Me.chkEnabled.Name = "chkEnabled"
        Me.chkEnabled.Size = New System.Drawing.Size(80, 22)
        Me.chkEnabled.Text = "Enabled"
        Me.chkEnabled.Checked = True
        '
        'chkStartUp
        '
        Me.chkStartUp.Location = New System.Drawing.Point(100, 268)
        Me.chkStartUp.Name = "chkStartUp"
        Me.chkStartUp.Size = New System.Drawing.Size(100, 22)
        Me.chkStartUp.Text = "At start-up"
        '
        'btnAdd
        '
        Me.btnAdd.Location = New System.Drawing.Point(12, 300)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(90, 26)
        Me.btnAdd.Text = "Add"
        '
        'btnRemove
        '
        Me.btnRemove.Location = New System.Drawing.Point(108, 300)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(90, 26)
        Me.btnRemove.Text = "Remove"
        '
        'btnLoadSkin
        '
        Me.btnLoadSkin.Location = New System.Drawing.Point(204, 300)
        Me.btnLoadSkin.Name = "btnLoadSkin"
        Me.btnLoadSkin.Size = New System.Drawing.Size(100, 26)
        Me.btnLoadSkin.Text = "Load skin..."
        '
        'chkDisabled
        '
        Me.chkDisabled.Location = New System.Drawing.Point(360, 302)
        Me.chkDisabled.Name = "chkDisabled"
        Me.chkDisabled.Size = New System.Drawing.Size(88, 22)
        Me.chkDisabled.Text = "Disabled"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(460, 338)
        Me.Controls.Add(Me.chkDisabled)
        Me.Controls.Add(Me.btnLoadSkin)
        Me.Controls.Add(Me.btnRemove)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.chkStartUp)
        Me.Controls.Add(Me.chkEnabled)
        Me.Controls.Add(Me.txtSaturday)
        Me.Controls.Add(Me.txtFriday)
        Me.Controls.Add(Me.txtThursday)
        Me.Controls.Add(Me.txtWednesday)
        Me.Controls.Add(Me.txtTuesday)
        Me.Controls.Add(Me.txtMonday)
        Me.Controls.Add(Me.txtSunday)
        Me.Controls.Add(Me.chkSaturday)
        Me.Controls.Add(Me.chkFriday)
        Me.Controls.Add(Me.chkThursday)
        Me.Controls.Add(Me.chkWednesday)
        Me.Controls.Add(Me.chkTuesday)
        Me.Controls.Add(Me.chkMonday)
        Me.Controls.Add(Me.chkSunday)
        Me.Controls.Add(Me.txtArguments)
        Me.Controls.Add(Me.lblArguments)
        Me.Controls.Add(Me.txtApplication)
        Me.Controls.Add(Me.lblApplication)
        Me.Controls.Add(Me.lstEntries)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Rocket Launcher"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstEntries As System.Windows.Forms.ListBox
    Friend WithEvents lblApplication As System.Windows.Forms.Label
    Friend WithEvents txtApplication As System.Windows.Forms.TextBox
    Friend WithEvents lblArguments As System.Windows.Forms.Label
    Friend WithEvents txtArguments As System.Windows.Forms.TextBox
    Friend WithEvents chkSunday As System.Windows.Forms.CheckBox
    Friend WithEvents chkMonday As System.Windows.Forms.CheckBox
    Friend WithEvents chkTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents chkThursday As System.Windows.Forms.CheckBox
    Friend WithEvents chkFriday As System.Windows.Forms.CheckBox
    Friend WithEvents chkSaturday As System.Windows.Forms.CheckBox
    Friend WithEvents txtSunday As System.Windows.Forms.TextBox
    Friend WithEvents txtMonday As System.Windows.Forms.TextBox
    Friend WithEvents txtTuesday As System.Windows.Forms.TextBox
    Friend WithEvents txtWednesday As System.Windows.Forms.TextBox
    Friend WithEvents txtThursday As System.Windows.Forms.TextBox
    Friend WithEvents txtFriday As System.Windows.Forms.TextBox
    Friend WithEvents txtSaturday As System.Windows.Forms.TextBox
    Friend WithEvents chkEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents chkStartUp As System.Windows.Forms.CheckBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents btnLoadSkin As System.Windows.Forms.Button
    Friend WithEvents chkDisabled As System.Windows.Forms.CheckBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
End Class
