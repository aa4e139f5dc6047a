<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmProject1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblMiles As System.Windows.Forms.Label
    Friend WithEvents lblYards As System.Windows.Forms.Label
    Friend WithEvents lblFeet As System.Windows.Forms.Label
    Friend WithEvents lblInches As System.Windows.Forms.Label
    Friend WithEvents txtMiles As System.Windows.Forms.TextBox
    Friend WithEvents txtYards As System.Windows.Forms.TextBox
    Friend WithEvents txtFeet As System.Windows.Forms.TextBox
    Friend WithEvents txtInches As System.Windows.Forms.TextBox
    Friend WithEvents btnConvert As System.Windows.Forms.Button
    Friend WithEvents txtResult As System.Windows.Forms.TextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.lblMiles = New System.Windows.Forms.Label()
        Me.lblYards = New System.Windows.Forms.Label()
        Me.lblFeet = New System.Windows.Forms.Label()
        Me.lblInches = New System.Windows.Forms.Label()
        Me.txtMiles = New System.Windows.Forms.TextBox()
        Me.txtYards = New System.Windows.Forms.TextBox()
        Me.txtFeet = New System.Windows.Forms.TextBox()
        Me.txtInches = New System.Windows.Forms.TextBox()
        Me.btnConvert = New System.Windows.Forms.Button()
        Me.txtResult = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblMiles
        '
        Me.lblMiles.Location = New System.Drawing.Point(40, 32)
        Me.lblMiles.Name = "lblMiles"
        Me.lblMiles.Size = New System.Drawing.Size(56, 24)
        Me.lblMiles.TabIndex = 0
        Me.lblMiles.Text = "&Miles:"
        '
        'lblYards
        '
        Me.lblYards.Location = New System.Drawing.Point(40, 56)
        Me.lblYards.Name = "lblYards"
        Me.lblYards.Size = New System.Drawing.Size(56, 24)
        Me.lblYards.TabIndex = 2
        Me.lblYards.Text = "&Yards:"
        '
        'lblFeet
        '
        Me.lblFeet.Location = New System.Drawing.Point(40, 80)
        Me.lblFeet.Name = "lblFeet"
        Me.lblFeet.Size = New System.Drawing.Size(56, 24)
        Me.lblFeet.TabIndex = 4
        Me.lblFeet.Text = "&Feet:"
        '
        'lblInches
        '
        Me.lblInches.Location = New System.Drawing.Point(40, 104)
        Me.lblInches.Name = "lblInches"
        Me.lblInches.Size = New System.Drawing.Size(56, 24)
        Me.lblInches.TabIndex = 6
        Me.lblInches.Text = "&Inches:"
        '
        'txtMiles
        '
        Me.txtMiles.Location = New System.Drawing.Point(96, 32)
        Me.txtMiles.Name = "txtMiles"
        Me.txtMiles.Size = New System.Drawing.Size(72, 20)
        Me.txtMiles.TabIndex = 1
        '
        'txtYards
        '
        Me.txtYards.Location = New System.Drawing.Point(96, 56)
        Me.txtYards.Name = "txtYards"
        Me.txtYards.Size = New System.Drawing.Size(72, 20)
        Me.txtYards.TabIndex = 3
        '
        'txtFeet
        '
        Me.txtFeet.Location = New System.Drawing.Point(96, 80)
        Me.txtFeet.Name = "txtFeet"
        Me.txtFeet.Size = New System.Drawing.Size(72, 20)
        Me.txtFeet.TabIndex = 5
        '
        'txtInches
        '
        Me.txtInches.Location = New System.Drawing.Point(96, 104)
        Me.txtInches.Name = "txtInches"
        Me.txtInches.Size = New System.Drawing.Size(72, 20)
        Me.txtInches.TabIndex = 7
        '
        'btnConvert
        '
        Me.btnConvert.Location = New System.Drawing.Point(192, 56)
        Me.btnConvert.Name = "btnConvert"
        Me.btnConvert.Size = New System.Drawing.Size(120, 40)
        Me.btnConvert.TabIndex = 8
        Me.btnConvert.Text = "&Convert To Metric"
        '
        'txtResult
        '
        Me.txtResult.Location = New System.Drawing.Point(96, 144)
        Me.txtResult.Multiline = True
        Me.txtResult.Name = "txtResult"
        Me.txtResult.Size = New System.Drawing.Size(216, 64)
        Me.txtResult.TabIndex = 9
        Me.txtResult.WordWrap = False
        '
        'frmProject1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(352, 237)
        Me.Controls.Add(Me.txtResult)
        Me.Controls.Add(Me.btnConvert)
        Me.Controls.Add(Me.txtInches)
        Me.Controls.Add(Me.txtFeet)
        Me.Controls.Add(Me.txtYards)
        Me.Controls.Add(Me.txtMiles)
        Me.Controls.Add(Me.lblInches)
        Me.Controls.Add(Me.lblFeet)
        Me.Controls.Add(Me.lblYards)
        Me.Controls.Add(Me.lblMiles)
        Me.Name = "frmProject1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Project1: Length Conversion"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
