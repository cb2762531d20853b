<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMathGame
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.mainMenu1 = New System.Windows.Forms.MainMenu
        Me.lblPercentSign = New System.Windows.Forms.Label
        Me.lblPercent = New System.Windows.Forms.Label
        Me.lblSuccessPercentage = New System.Windows.Forms.Label
        Me.lblSuccessCount = New System.Windows.Forms.Label
        Me.lblAttemptCount = New System.Windows.Forms.Label
        Me.lblCorrect = New System.Windows.Forms.Label
        Me.lblAttempts = New System.Windows.Forms.Label
        Me.lblEquals = New System.Windows.Forms.Label
        Me.lblNumber2 = New System.Windows.Forms.Label
        Me.lblOperator = New System.Windows.Forms.Label
        Me.lblNumber1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'lblPercentSign
        '
        Me.lblPercentSign.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPercentSign.Location = New System.Drawing.Point(218, 173)
        Me.lblPercentSign.Name = "lblPercentSign"
        Me.lblPercentSign.Size = New System.Drawing.Size(22, 29)
        Me.lblPercentSign.Text = "%"
        '
        'lblPercent
        '
        Me.lblPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPercent.Location = New System.Drawing.Point(157, 173)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(55, 29)
        Me.lblPercent.Text = "N/A"
        Me.lblPercent.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblSuccessPercentage
        '
        Me.lblSuccessPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSuccessPercentage.Location = New System.Drawing.Point(4, 173)
        Me.lblSuccessPercentage.Name = "lblSuccessPercentage"
        Me.lblSuccessPercentage.Size = New System.Drawing.Size(166, 29)
        Me.lblSuccessPercentage.Text = "Success Rate:"
        '
        'lblSuccessCount
        '
        Me.lblSuccessCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSuccessCount.Location = New System.Drawing.Point(157, 144)
        Me.lblSuccessCount.Name = "lblSuccessCount"
        Me.lblSuccessCount.Size = New System.Drawing.Size(55, 29)
        Me.lblSuccessCount.Text = "0"
        Me.lblSuccessCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAttemptCount
        '
        Me.lblAttemptCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAttemptCount.Location = New System.Drawing.Point(157, 115)
        Me.lblAttemptCount.Name = "lblAttemptCount"
        Me.lblAttemptCount.Size = New System.Drawing.Size(55, 29)
        Me.lblAttemptCount.Text = "0"
        Me.lblAttemptCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblCorrect
        '
        Me.lblCorrect.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCorrect.Location = New System.Drawing.Point(3, 144)
        Me.lblCorrect.Name = "lblCorrect"
        Me.lblCorrect.Size = New System.Drawing.Size(167, 29)
        Me.lblCorrect.Text = "No. correct:"
        '
        'lblAttempts
        '
        Me.lblAttempts.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAttempts.Location = New System.Drawing.Point(3, 115)
        Me.lblAttempts.Name = "lblAttempts"
        Me.lblAttempts.Size = New System.Drawing.Size(181, 29)
        Me.lblAttempts.Text = "No. of attempts:"
        '
        'lblEquals
        '
        Me.lblEquals.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular)
        Me.lblEquals.Location = New System.Drawing.Point(134, 40)
        Me.lblEquals.Name = "lblEquals"
        Me.lblEquals.Size = New System.Drawing.Size(27, 46)
        Me.lblEquals.Text = "="
        '
        'lblNumber2
        '
        Me.lblNumber2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular)
        Me.lblNumber2.Location = New System.Drawing.Point(90, 40)
        Me.lblNumber2.Name = "lblNumber2"
        Me.lblNumber2.Size = New System.Drawing.Size(49, 46)
        Me.lblNumber2.Text = "10"
        '
        'lblOperator
        '
        Me.lblOperator.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular)
        Me.lblOperator.Location = New System.Drawing.Point(57, 40)
        Me.lblOperator.Name = "lblOperator"
        Me.lblOperator.Size = New System.Drawing.Size(27, 46)
        Me.lblOperator.Text = "+"
        '
        'lblNumber1
        '
        Me.lblNumber1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular)
        Me.lblNumber1.Location = New System.Drawing.Point(12, 40)
        Me.lblNumber1.Name = "lblNumber1"
        Me.lblNumber1.Size = New System.Drawing.Size(52, 46)
        Me.lblNumber1.Text = "10"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular)
        Me.TextBox1.Location = New System.Drawing.Point(167, 40)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(55, 46)
        Me.TextBox1.TabIndex = 11
        '
        'frmMathGame
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(131.0!, 131.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(240, 293)
        Me.Controls.Add(Me.lblPercentSign)
        Me.Controls.Add(Me.lblPercent)
        Me.Controls.Add(Me.lblSuccessPercentage)
        Me.Controls.Add(Me.lblSuccessCount)
        Me.Controls.Add(Me.lblAttemptCount)
        Me.Controls.Add(Me.lblCorrect)
        Me.Controls.Add(Me.lblAttempts)
        Me.Controls.Add(Me.lblEquals)
        Me.Controls.Add(Me.lblNumber2)
        Me.Controls.Add(Me.lblOperator)
        Me.Controls.Add(Me.lblNumber1)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "frmMathGame"
        Me.Text = "Math Game"
        Me.ResumeLayout(False)

    End Sub
    Private mainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents lblPercentSign As System.Windows.Forms.Label
    Friend WithEvents lblPercent As System.Windows.Forms.Label
    Friend WithEvents lblSuccessPercentage As System.Windows.Forms.Label
    Friend WithEvents lblSuccessCount As System.Windows.Forms.Label
    Friend WithEvents lblAttemptCount As System.Windows.Forms.Label
    Friend WithEvents lblCorrect As System.Windows.Forms.Label
    Friend WithEvents lblAttempts As System.Windows.Forms.Label
    Friend WithEvents lblEquals As System.Windows.Forms.Label
    Friend WithEvents lblNumber2 As System.Windows.Forms.Label
    Friend WithEvents lblOperator As System.Windows.Forms.Label
    Friend WithEvents lblNumber1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox

End Class
