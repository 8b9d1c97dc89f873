<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
    Private Sub InitializeComponent()
        Me.label1 = New System.Windows.Forms.Label()
        Me.label2 = New System.Windows.Forms.Label()
        Me.Year = New System.Windows.Forms.TextBox()
        Me.monthSelect = New System.Windows.Forms.ComboBox()
        Me.clearButton = New System.Windows.Forms.Button()
        Me.exitButton = New System.Windows.Forms.Button()
        Me.outputText = New System.Windows.Forms.TextBox()
        Me.paydayCheckbox = New System.Windows.Forms.CheckBox()
        Me.firstWorkdayCheckbox = New System.Windows.Forms.CheckBox()
        Me.lastWorkdayCheckbox = New System.Windows.Forms.CheckBox()
        Me.calculateButton = New System.Windows.Forms.Button()
        Me.outputLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Location = New System.Drawing.Point(206, 25)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(54, 20)
        Me.label1.TabIndex = 0
        Me.label1.Text = "Month"
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Location = New System.Drawing.Point(347, 25)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(43, 20)
        Me.label2.TabIndex = 1
        Me.label2.Text = "Year"
        '
        'Year
        '
        Me.Year.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Year.Location = New System.Drawing.Point(331, 65)
        Me.Year.MaxLength = 4
        Me.Year.Name = "Year"
        Me.Year.Size = New System.Drawing.Size(76, 26)
        Me.Year.TabIndex = 3
        '
        'monthSelect
        '
        Me.monthSelect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.monthSelect.FormattingEnabled = True
        Me.monthSelect.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.monthSelect.Location = New System.Drawing.Point(196, 63)
        Me.monthSelect.Name = "monthSelect"
        Me.monthSelect.Size = New System.Drawing.Size(78, 28)
        Me.monthSelect.TabIndex = 1
        '
        'clearButton
        '
        Me.clearButton.Location = New System.Drawing.Point(115, 369)
        Me.clearButton.Name = "clearButton"
        Me.clearButton.Size = New System.Drawing.Size(87, 31)
        Me.clearButton.TabIndex = 5
        Me.clearButton.Text = "Clear"
        Me.clearButton.UseVisualStyleBackColor = True
        AddHandler Me.clearButton.Click, AddressOf Me.clearButton_Click
        '
        'exitButton
        '
        Me.exitButton.Location = New System.Drawing.Point(377, 369)
        Me.exitButton.Name = "exitButton"
        Me.exitButton.Size = New System.Drawing.Size(90, 31)
        Me.exitButton.TabIndex = 6
        Me.exitButton.Text = "Exit"
        Me.exitButton.UseVisualStyleBackColor = True
        AddHandler Me.exitButton.Click, AddressOf Me.exitButton_Click
        '
        'outputText
        '
        Me.outputText.Location = New System.Drawing.Point(63, 261)
        Me.outputText.Multiline = True
        Me.outputText.Name = "outputText"
        Me.outputText.ReadOnly = True
        Me.outputText.Size = New System.Drawing.Size(480, 92)
        Me.outputText.TabIndex = 10
        '
        'paydayCheckbox
        '
        Me.paydayCheckbox.AutoSize = True
        Me.paydayCheckbox.Location = New System.Drawing.Point(46, 120)
        Me.paydayCheckbox.Name = "paydayCheckbox"
        Me.paydayCheckbox.Size = New System.Drawing.Size(143, 24)
        Me.paydayCheckbox.TabIndex = 11
        Me.paydayCheckbox.Text = "Month Paydays"
        Me.paydayCheckbox.UseVisualStyleBackColor = True
        '
        'firstWorkdayCheckbox
        '
        Me.firstWorkdayCheckbox.AutoSize = True
        Me.firstWorkdayCheckbox.Location = New System.Drawing.Point(210, 120)
        Me.firstWorkdayCheckbox.Name = "firstWorkdayCheckbox"
        Me.firstWorkdayCheckbox.Size = New System.Drawing.Size(167, 24)
        Me.firstWorkdayCheckbox.TabIndex = 12
        Me.firstWorkdayCheckbox.Text = "First Business Day"
        Me.firstWorkdayCheckbox.UseVisualStyleBackColor = True
        '
        'lastWorkdayCheckbox
        '
        Me.lastWorkdayCheckbox.AutoSize = True
        Me.lastWorkdayCheckbox.Location = New System.Drawing.Point(405, 120)
        Me.lastWorkdayCheckbox.Name = "lastWorkdayCheckbox"
        Me.lastWorkdayCheckbox.Size = New System.Drawing.Size(167, 24)
        Me.lastWorkdayCheckbox.TabIndex = 13
        Me.lastWorkdayCheckbox.Text = "Last Business Day"
        Me.lastWorkdayCheckbox.UseVisualStyleBackColor = True
        '
        'calculateButton
        '
        Me.calculateButton.Location = New System.Drawing.Point(263, 175)
        Me.calculateButton.Name = "calculateButton"
        Me.calculateButton.Size = New System.Drawing.Size(93, 42)
        Me.calculateButton.TabIndex = 14
        Me.calculateButton.Text = "Calculate"
        Me.calculateButton.UseMnemonic = False
        Me.calculateButton.UseVisualStyleBackColor = True
        AddHandler Me.calculateButton.Click, AddressOf Me.calculateButton_Click
        '
        'outputLabel
        '
        Me.outputLabel.AutoSize = True
        Me.outputLabel.Location = New System.Drawing.Point(59, 238)
        Me.outputLabel.Name = "outputLabel"
        Me.outputLabel.Size = New System.Drawing.Size(58, 20)
        Me.outputLabel.TabIndex = 15
        Me.outputLabel.Text = "Output"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(618, 424)
        Me.Controls.Add(Me.outputLabel)
        Me.Controls.Add(Me.calculateButton)
        Me.Controls.Add(Me.lastWorkdayCheckbox)
        Me.Controls.Add(Me.firstWorkdayCheckbox)
        Me.Controls.Add(Me.paydayCheckbox)
        Me.Controls.Add(Me.outputText)
        Me.Controls.Add(Me.exitButton)
        Me.Controls.Add(Me.clearButton)
        Me.Controls.Add(Me.monthSelect)
        Me.Controls.Add(Me.Year)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LANVITOR State - VB_2017_REG_ContestantNumber"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private label1 As Label
    Private label2 As Label
    Private Year As TextBox
    Private monthSelect As ComboBox
    Private clearButton As Button
    Private exitButton As Button
    Private outputText As TextBox
    Private paydayCheckbox As CheckBox
    Private firstWorkdayCheckbox As CheckBox
    Private lastWorkdayCheckbox As CheckBox
    Private calculateButton As Button
    Private outputLabel As Label
End Class
