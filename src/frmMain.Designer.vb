<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblSBNum = New System.Windows.Forms.Label()
        Me.mtbSBNumber = New System.Windows.Forms.MaskedTextBox()
        Me.btnWinner = New System.Windows.Forms.Button()
        Me.lblWinningTeam = New System.Windows.Forms.Label()
        Me.txtWinningTeam = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblSBNum
        '
        Me.lblSBNum.AutoSize = True
        Me.lblSBNum.Location = New System.Drawing.Point(12, 17)
        Me.lblSBNum.Name = "lblSBNum"
        Me.lblSBNum.Size = New System.Drawing.Size(104, 13)
        Me.lblSBNum.TabIndex = 0
        Me.lblSBNum.Text = "Super Bowl Number:"
        '
        'mtbSBNumber
        '
        Me.mtbSBNumber.Location = New System.Drawing.Point(122, 14)
        Me.mtbSBNumber.Mask = "0"
        Me.mtbSBNumber.Name = "mtbSBNumber"
        Me.mtbSBNumber.Size = New System.Drawing.Size(14, 20)
        Me.mtbSBNumber.TabIndex = 1
        '
        'btnWinner
        '
        Me.btnWinner.Location = New System.Drawing.Point(168, 12)
        Me.btnWinner.Name = "btnWinner"
        Me.btnWinner.Size = New System.Drawing.Size(75, 23)
        Me.btnWinner.TabIndex = 2
        Me.btnWinner.Text = "Who Won?"
        Me.btnWinner.UseVisualStyleBackColor = True
        '
        'lblWinningTeam
        '
        Me.lblWinningTeam.AutoSize = True
        Me.lblWinningTeam.Location = New System.Drawing.Point(32, 50)
        Me.lblWinningTeam.Name = "lblWinningTeam"
        Me.lblWinningTeam.Size = New System.Drawing.Size(76, 13)
        Me.lblWinningTeam.TabIndex = 3
        Me.lblWinningTeam.Text = "Winning Team"
        '
        'txtWinningTeam
        '
        Me.txtWinningTeam.Enabled = False
        Me.txtWinningTeam.Location = New System.Drawing.Point(114, 47)
        Me.txtWinningTeam.Name = "txtWinningTeam"
        Me.txtWinningTeam.Size = New System.Drawing.Size(112, 20)
        Me.txtWinningTeam.TabIndex = 4
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(259, 82)
        Me.Controls.Add(Me.txtWinningTeam)
        Me.Controls.Add(Me.lblWinningTeam)
        Me.Controls.Add(Me.btnWinner)
        Me.Controls.Add(Me.mtbSBNumber)
        Me.Controls.Add(Me.lblSBNum)
        Me.Name = "frmMain"
        Me.Text = "Array Example 1"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSBNum As System.Windows.Forms.Label
    Friend WithEvents mtbSBNumber As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnWinner As System.Windows.Forms.Button
    Friend WithEvents lblWinningTeam As System.Windows.Forms.Label
    Friend WithEvents txtWinningTeam As System.Windows.Forms.TextBox

End Class
