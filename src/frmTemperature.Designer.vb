<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTemperature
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
        Me.btnConvert = New System.Windows.Forms.Button
        Me.txtFromValue = New System.Windows.Forms.TextBox
        Me.lblFromValue = New System.Windows.Forms.Label
        Me.grpFromScale = New System.Windows.Forms.GroupBox
        Me.fromRankine = New System.Windows.Forms.RadioButton
        Me.fromKelvin = New System.Windows.Forms.RadioButton
        Me.fromFahrenheit = New System.Windows.Forms.RadioButton
        Me.fromCelsius = New System.Windows.Forms.RadioButton
        Me.grpToScale = New System.Windows.Forms.GroupBox
        Me.toRankine = New System.Windows.Forms.RadioButton
        Me.toKelvin = New System.Windows.Forms.RadioButton
        Me.toFahrenheit = New System.Windows.Forms.RadioButton
        Me.toCelsius = New System.Windows.Forms.RadioButton
        Me.lblToValue = New System.Windows.Forms.Label
        Me.txtToValue = New System.Windows.Forms.TextBox
        Me.grpConversion = New System.Windows.Forms.GroupBox
        Me.grpFromScale.SuspendLayout()
        Me.grpToScale.SuspendLayout()
        Me.grpConversion.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnConvert
        '
        Me.btnConvert.Location = New System.Drawing.Point(213, 245)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(75, 23)
        Me.btnConvert.TabIndex = 0
        Me.btnConvert.Text = "Convert"
        Me.btnConvert.UseVisualStyleBackColor = True
        '
        'txtFromValue
        '
        Me.txtFromValue.Location = New System.Drawing.Point(97, 29)
        Me.txtFromValue.Name = "txtFromValue"
        Me.txtFromValue.Size = New System.Drawing.Size(191, 20)
        Me.txtFromValue.TabIndex = 1
        '
        'lblFromValue
        '
        Me.lblFromValue.AutoSize = True
        Me.lblFromValue.Location = New System.Drawing.Point(20, 32)
        Me.lblFromValue.Name = "lblFromValue"
        Me.lblFromValue.Size = New System.Drawing.Size(60, 13)
        Me.lblFromValue.TabIndex = 2
        Me.lblFromValue.Text = "From Value"
        '
        'grpFromScale
        '
        Me.grpFromScale.Controls.Add(Me.fromRankine)
        Me.grpFromScale.Controls.Add(Me.fromKelvin)
        Me.grpFromScale.Controls.Add(Me.fromFahrenheit)
        Me.grpFromScale.Controls.Add(Me.fromCelsius)
        Me.grpFromScale.Location = New System.Drawing.Point(23, 65)
        Me.grpFromScale.Name = "grpFromScale"
        Me.grpFromScale.Size = New System.Drawing.Size(127, 128)
        Me.grpFromScale.TabIndex = 7
        Me.grpFromScale.TabStop = False
        Me.grpFromScale.Text = "From Scale"
        '
        'fromRankine
        '
        Me.fromRankine.AutoSize = True
        Me.fromRankine.Location = New System.Drawing.Point(20, 93)
        Me.fromRankine.Name = "fromRankine"
        Me.fromRankine.Size = New System.Drawing.Size(65, 17)
        Me.fromRankine.TabIndex = 10
        Me.fromRankine.TabStop = True
        Me.fromRankine.Text = "Rankine"
        Me.fromRankine.UseVisualStyleBackColor = True
        '
        'fromKelvin
        '
        Me.fromKelvin.AutoSize = True
        Me.fromKelvin.Location = New System.Drawing.Point(20, 70)
        Me.fromKelvin.Name = "fromKelvin"
        Me.fromKelvin.Size = New System.Drawing.Size(54, 17)
        Me.fromKelvin.TabIndex = 9
        Me.fromKelvin.TabStop = True
        Me.fromKelvin.Text = "Kelvin"
        Me.fromKelvin.UseVisualStyleBackColor = True
        '
        'fromFahrenheit
        '
        Me.fromFahrenheit.AutoSize = True
        Me.fromFahrenheit.Location = New System.Drawing.Point(20, 47)
        Me.fromFahrenheit.Name = "fromFahrenheit"
        Me.fromFahrenheit.Size = New System.Drawing.Size(75, 17)
        Me.fromFahrenheit.TabIndex = 8
        Me.fromFahrenheit.TabStop = True
        Me.fromFahrenheit.Text = "Fahrenheit"
        Me.fromFahrenheit.UseVisualStyleBackColor = True
        '
        'fromCelsius
        '
        Me.fromCelsius.AutoSize = True
        Me.fromCelsius.Location = New System.Drawing.Point(20, 25)
        Me.fromCelsius.Name = "fromCelsius"
        Me.fromCelsius.Size = New System.Drawing.Size(58, 17)
        Me.fromCelsius.TabIndex = 7
        Me.fromCelsius.TabStop = True
        Me.fromCelsius.Text = "Celsius"
        Me.fromCelsius.UseVisualStyleBackColor = True
        '
        'grpToScale
        '
        Me.grpToScale.Controls.Add(Me.toRankine)
        Me.grpToScale.Controls.Add(Me.toKelvin)
        Me.grpToScale.Controls.Add(Me.toFahrenheit)
        Me.grpToScale.Controls.Add(Me.toCelsius)
        Me.grpToScale.Location = New System.Drawing.Point(161, 65)
        Me.grpToScale.Name = "grpToScale"
        Me.grpToScale.Size = New System.Drawing.Size(127, 128)
        Me.grpToScale.TabIndex = 8
        Me.grpToScale.TabStop = False
        Me.grpToScale.Text = "To Scale"
        '
        'toRankine
        '
        Me.toRankine.AutoSize = True
        Me.toRankine.Location = New System.Drawing.Point(20, 93)
        Me.toRankine.Name = "toRankine"
        Me.toRankine.Size = New System.Drawing.Size(65, 17)
        Me.toRankine.TabIndex = 10
        Me.toRankine.TabStop = True
        Me.toRankine.Text = "Rankine"
        Me.toRankine.UseVisualStyleBackColor = True
        '
        'toKelvin
        '
        Me.toKelvin.AutoSize = True
        Me.toKelvin.Location = New System.Drawing.Point(20, 70)
        Me.toKelvin.Name = "toKelvin"
        Me.toKelvin.Size = New System.Drawing.Size(54, 17)
        Me.toKelvin.TabIndex = 9
        Me.toKelvin.TabStop = True
        Me.toKelvin.Text = "Kelvin"
        Me.toKelvin.UseVisualStyleBackColor = True
        '
        'toFahrenheit
        '
        Me.toFahrenheit.AutoSize = True
        Me.toFahrenheit.Location = New System.Drawing.Point(20, 47)
        Me.toFahrenheit.Name = "toFahrenheit"
        Me.toFahrenheit.Size = New System.Drawing.Size(75, 17)
        Me.toFahrenheit.TabIndex = 8
        Me.toFahrenheit.TabStop = True
        Me.toFahrenheit.Text = "Fahrenheit"
        Me.toFahrenheit.UseVisualStyleBackColor = True
        '
        'toCelsius
        '
        Me.toCelsius.AutoSize = True
        Me.toCelsius.Location = New System.Drawing.Point(20, 24)
        Me.toCelsius.Name = "toCelsius"
        Me.toCelsius.Size = New System.Drawing.Size(58, 17)
        Me.toCelsius.TabIndex = 7
        Me.toCelsius.TabStop = True
        Me.toCelsius.Text = "Celsius"
        Me.toCelsius.UseVisualStyleBackColor = True
        '
        'lblToValue
        '
        Me.lblToValue.AutoSize = True
        Me.lblToValue.Location = New System.Drawing.Point(25, 213)
        Me.lblToValue.Name = "lblToValue"
        Me.lblToValue.Size = New System.Drawing.Size(50, 13)
        Me.lblToValue.TabIndex = 10
        Me.lblToValue.Text = "To Value"
        '
        'txtToValue
        '
        Me.txtToValue.AcceptsReturn = True
        Me.txtToValue.Location = New System.Drawing.Point(102, 210)
        Me.txtToValue.Name = "txtToValue"
        Me.txtToValue.Size = New System.Drawing.Size(191, 20)
        Me.txtToValue.TabIndex = 9
        '
        'grpConversion
        '
        Me.grpConversion.Controls.Add(Me.lblFromValue)
        Me.grpConversion.Controls.Add(Me.btnConvert)
        Me.grpConversion.Controls.Add(Me.lblToValue)
        Me.grpConversion.Controls.Add(Me.txtFromValue)
        Me.grpConversion.Controls.Add(Me.txtToValue)
        Me.grpConversion.Controls.Add(Me.grpFromScale)
        Me.grpConversion.Controls.Add(Me.grpToScale)
        Me.grpConversion.Location = New System.Drawing.Point(12, 12)
        Me.grpConversion.Name = "grpConversion"
        Me.grpConversion.Size = New System.Drawing.Size(315, 293)
        Me.grpConversion.TabIndex = 12
        Me.grpConversion.TabStop = False
        Me.grpConversion.Text = "Conversion"
        '
        'frmTemperature
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(341, 325)
        Me.Controls.Add(Me.grpConversion)
        Me.Name = "frmTemperature"
        Me.Text = "Temperature Conversion"
        Me.grpFromScale.ResumeLayout(False)
        Me.grpFromScale.PerformLayout()
        Me.grpToScale.ResumeLayout(False)
        Me.grpToScale.PerformLayout()
        Me.grpConversion.ResumeLayout(False)
        Me.grpConversion.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    Friend WithEvents txtFromValue As System.Windows.Forms.TextBox
    Friend WithEvents lblFromValue As System.Windows.Forms.Label
    Friend WithEvents grpFromScale As System.Windows.Forms.GroupBox
    Friend WithEvents fromRankine As System.Windows.Forms.RadioButton
    Friend WithEvents fromKelvin As System.Windows.Forms.RadioButton
    Friend WithEvents fromFahrenheit As System.Windows.Forms.RadioButton
    Friend WithEvents fromCelsius As System.Windows.Forms.RadioButton
    Friend WithEvents grpToScale As System.Windows.Forms.GroupBox
    Friend WithEvents toRankine As System.Windows.Forms.RadioButton
    Friend WithEvents toKelvin As System.Windows.Forms.RadioButton
    Friend WithEvents toFahrenheit As System.Windows.Forms.RadioButton
    Friend WithEvents toCelsius As System.Windows.Forms.RadioButton
    Friend WithEvents lblToValue As System.Windows.Forms.Label
    Friend WithEvents txtToValue As System.Windows.Forms.TextBox
    Friend WithEvents grpConversion As System.Windows.Forms.GroupBox
End Class
