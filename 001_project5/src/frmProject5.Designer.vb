<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProject5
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
        Me.lblPassName = New System.Windows.Forms.Label()
        Me.txtPassName = New System.Windows.Forms.TextBox()
        Me.txtSeat = New System.Windows.Forms.TextBox()
        Me.lblSeat = New System.Windows.Forms.Label()
        Me.btnAddPass = New System.Windows.Forms.Button()
        Me.btnDeletePass = New System.Windows.Forms.Button()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.txtWaiting = New System.Windows.Forms.TextBox()
        Me.txtSeating = New System.Windows.Forms.TextBox()
        Me.lblSeatHelp = New System.Windows.Forms.Label()
        Me.lblWaitList = New System.Windows.Forms.Label()
        Me.lblPassCount = New System.Windows.Forms.Label()
        Me.btnListPass = New System.Windows.Forms.Button()
        Me.btnResetAll = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblPassName
        '
        Me.lblPassName.AutoSize = True
        Me.lblPassName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassName.Location = New System.Drawing.Point(41, 23)
        Me.lblPassName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPassName.Name = "lblPassName"
        Me.lblPassName.Size = New System.Drawing.Size(52, 18)
        Me.lblPassName.TabIndex = 0
        Me.lblPassName.Text = "&Name:"
        '
        'txtPassName
        '
        Me.txtPassName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassName.Location = New System.Drawing.Point(100, 23)
        Me.txtPassName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPassName.Name = "txtPassName"
        Me.txtPassName.Size = New System.Drawing.Size(197, 24)
        Me.txtPassName.TabIndex = 1
        '
        'txtSeat
        '
        Me.txtSeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeat.Location = New System.Drawing.Point(398, 23)
        Me.txtSeat.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSeat.Name = "txtSeat"
        Me.txtSeat.Size = New System.Drawing.Size(89, 24)
        Me.txtSeat.TabIndex = 3
        '
        'lblSeat
        '
        Me.lblSeat.AutoSize = True
        Me.lblSeat.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSeat.Location = New System.Drawing.Point(351, 23)
        Me.lblSeat.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSeat.Name = "lblSeat"
        Me.lblSeat.Size = New System.Drawing.Size(42, 18)
        Me.lblSeat.TabIndex = 2
        Me.lblSeat.Text = "Seat:"
        '
        'btnAddPass
        '
        Me.btnAddPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddPass.Location = New System.Drawing.Point(42, 94)
        Me.btnAddPass.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddPass.Name = "btnAddPass"
        Me.btnAddPass.Size = New System.Drawing.Size(255, 66)
        Me.btnAddPass.TabIndex = 4
        Me.btnAddPass.Text = "&Add Passenger"
        Me.btnAddPass.UseVisualStyleBackColor = True
        '
        'btnDeletePass
        '
        Me.btnDeletePass.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeletePass.Location = New System.Drawing.Point(42, 182)
        Me.btnDeletePass.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDeletePass.Name = "btnDeletePass"
        Me.btnDeletePass.Size = New System.Drawing.Size(255, 66)
        Me.btnDeletePass.TabIndex = 5
        Me.btnDeletePass.Text = "&Delete Passenger"
        Me.btnDeletePass.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(42, 450)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(255, 58)
        Me.btnClose.TabIndex = 8
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtWaiting
        '
        Me.txtWaiting.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWaiting.Location = New System.Drawing.Point(332, 381)
        Me.txtWaiting.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWaiting.Multiline = True
        Me.txtWaiting.Name = "txtWaiting"
        Me.txtWaiting.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWaiting.Size = New System.Drawing.Size(189, 127)
        Me.txtWaiting.TabIndex = 9
        '
        'txtSeating
        '
        Me.txtSeating.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSeating.Location = New System.Drawing.Point(332, 94)
        Me.txtSeating.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSeating.Multiline = True
        Me.txtSeating.Name = "txtSeating"
        Me.txtSeating.Size = New System.Drawing.Size(189, 227)
        Me.txtSeating.TabIndex = 10
        Me.txtSeating.WordWrap = False
        Me.txtSeating.Text = "Row  A  B    C  D" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "1" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "2" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "3" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "4" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "5" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "6" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "7" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "8" & Global.Microsoft.VisualBasic.ChrW(13) &
    Global.Microsoft.VisualBasic.ChrW(10) & "9" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "10"
        '
        'lblSeatHelp
        '
        Me.lblSeatHelp.AutoSize = True
        Me.lblSeatHelp.Location = New System.Drawing.Point(334, 61)
        Me.lblSeatHelp.Name = "lblSeatHelp"
        Me.lblSeatHelp.Size = New System.Drawing.Size(213, 16)
        Me.lblSeatHelp.TabIndex = 9
        Me.lblSeatHelp.Text = "(1A,1B,1C,1D===10A,10B,10C,10D)"
        '
        'lblWaitList
        '
        Me.lblWaitList.AutoSize = True
        Me.lblWaitList.Location = New System.Drawing.Point(329, 361)
        Me.lblWaitList.Name = "lblWaitList"
        Me.lblWaitList.Size = New System.Drawing.Size(61, 16)
        Me.lblWaitList.TabIndex = 10
        Me.lblWaitList.Text = "Wait List:"
        '
        'lblPassCount
        '
        Me.lblPassCount.AutoSize = True
        Me.lblPassCount.Location = New System.Drawing.Point(329, 325)
        Me.lblPassCount.Name = "lblPassCount"
        Me.lblPassCount.Size = New System.Drawing.Size(117, 16)
        Me.lblPassCount.TabIndex = 11
        Me.lblPassCount.Text = "Passenger Count: "
        '
        'btnListPass
        '
        Me.btnListPass.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnListPass.Location = New System.Drawing.Point(42, 271)
        Me.btnListPass.Margin = New System.Windows.Forms.Padding(4)
        Me.btnListPass.Name = "btnListPass"
        Me.btnListPass.Size = New System.Drawing.Size(255, 66)
        Me.btnListPass.TabIndex = 6
        Me.btnListPass.Text = "&List Passengers"
        Me.btnListPass.UseVisualStyleBackColor = True
        '
        'btnResetAll
        '
        Me.btnResetAll.Location = New System.Drawing.Point(42, 361)
        Me.btnResetAll.Name = "btnResetAll"
        Me.btnResetAll.Size = New System.Drawing.Size(255, 62)
        Me.btnResetAll.TabIndex = 7
        Me.btnResetAll.Text = "&Reset All"
        Me.btnResetAll.UseVisualStyleBackColor = True
        '
        'frmProject5
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(567, 521)
        Me.Controls.Add(Me.btnResetAll)
        Me.Controls.Add(Me.btnListPass)
        Me.Controls.Add(Me.lblPassCount)
        Me.Controls.Add(Me.lblWaitList)
        Me.Controls.Add(Me.lblSeatHelp)
        Me.Controls.Add(Me.txtSeating)
        Me.Controls.Add(Me.txtWaiting)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDeletePass)
        Me.Controls.Add(Me.btnAddPass)
        Me.Controls.Add(Me.txtSeat)
        Me.Controls.Add(Me.lblSeat)
        Me.Controls.Add(Me.txtPassName)
        Me.Controls.Add(Me.lblPassName)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmProject5"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Project5"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblPassName As System.Windows.Forms.Label
    Friend WithEvents txtPassName As System.Windows.Forms.TextBox
    Friend WithEvents txtSeat As System.Windows.Forms.TextBox
    Friend WithEvents lblSeat As System.Windows.Forms.Label
    Friend WithEvents btnAddPass As System.Windows.Forms.Button
    Friend WithEvents btnDeletePass As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtWaiting As System.Windows.Forms.TextBox
    Friend WithEvents txtSeating As System.Windows.Forms.TextBox
    Friend WithEvents lblSeatHelp As System.Windows.Forms.Label
    Friend WithEvents lblWaitList As System.Windows.Forms.Label
    Friend WithEvents lblPassCount As System.Windows.Forms.Label
    Friend WithEvents btnListPass As System.Windows.Forms.Button
    Friend WithEvents btnResetAll As System.Windows.Forms.Button

End Class
