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
        Me.lblDraw = New System.Windows.Forms.Label()
        Me.lblArea = New System.Windows.Forms.Label()
        Me.lblPerimeter = New System.Windows.Forms.Label()
        Me.lblSide1 = New System.Windows.Forms.Label()
        Me.lblSide2 = New System.Windows.Forms.Label()
        Me.lblSide3 = New System.Windows.Forms.Label()
        Me.txtSide1 = New System.Windows.Forms.TextBox()
        Me.txtArea = New System.Windows.Forms.TextBox()
        Me.txtPerimeter = New System.Windows.Forms.TextBox()
        Me.txtSide3 = New System.Windows.Forms.TextBox()
        Me.txtSide2 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lblDraw
        '
        Me.lblDraw.BackColor = System.Drawing.Color.White
        Me.lblDraw.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDraw.Location = New System.Drawing.Point(58, 21)
        Me.lblDraw.Name = "lblDraw"
        Me.lblDraw.Size = New System.Drawing.Size(392, 288)
        Me.lblDraw.TabIndex = 0
        '
        'lblArea
        '
        Me.lblArea.AutoSize = True
        Me.lblArea.Location = New System.Drawing.Point(409, 332)
        Me.lblArea.Name = "lblArea"
        Me.lblArea.Size = New System.Drawing.Size(29, 13)
        Me.lblArea.TabIndex = 1
        Me.lblArea.Text = "Area"
        '
        'lblPerimeter
        '
        Me.lblPerimeter.AutoSize = True
        Me.lblPerimeter.Location = New System.Drawing.Point(318, 332)
        Me.lblPerimeter.Name = "lblPerimeter"
        Me.lblPerimeter.Size = New System.Drawing.Size(51, 13)
        Me.lblPerimeter.TabIndex = 2
        Me.lblPerimeter.Text = "Perimeter"
        '
        'lblSide1
        '
        Me.lblSide1.AutoSize = True
        Me.lblSide1.Location = New System.Drawing.Point(55, 332)
        Me.lblSide1.Name = "lblSide1"
        Me.lblSide1.Size = New System.Drawing.Size(52, 13)
        Me.lblSide1.TabIndex = 3
        Me.lblSide1.Text = "Blue Side"
        '
        'lblSide2
        '
        Me.lblSide2.AutoSize = True
        Me.lblSide2.Location = New System.Drawing.Point(140, 332)
        Me.lblSide2.Name = "lblSide2"
        Me.lblSide2.Size = New System.Drawing.Size(51, 13)
        Me.lblSide2.TabIndex = 4
        Me.lblSide2.Text = "Red Side"
        '
        'lblSide3
        '
        Me.lblSide3.AutoSize = True
        Me.lblSide3.Location = New System.Drawing.Point(225, 332)
        Me.lblSide3.Name = "lblSide3"
        Me.lblSide3.Size = New System.Drawing.Size(60, 13)
        Me.lblSide3.TabIndex = 5
        Me.lblSide3.Text = "Green Side"
        '
        'txtSide1
        '
        Me.txtSide1.Enabled = False
        Me.txtSide1.Location = New System.Drawing.Point(58, 361)
        Me.txtSide1.Name = "txtSide1"
        Me.txtSide1.Size = New System.Drawing.Size(49, 20)
        Me.txtSide1.TabIndex = 6
        '
        'txtArea
        '
        Me.txtArea.Enabled = False
        Me.txtArea.Location = New System.Drawing.Point(400, 361)
        Me.txtArea.Name = "txtArea"
        Me.txtArea.Size = New System.Drawing.Size(50, 20)
        Me.txtArea.TabIndex = 7
        '
        'txtPerimeter
        '
        Me.txtPerimeter.Enabled = False
        Me.txtPerimeter.Location = New System.Drawing.Point(321, 361)
        Me.txtPerimeter.Name = "txtPerimeter"
        Me.txtPerimeter.Size = New System.Drawing.Size(48, 20)
        Me.txtPerimeter.TabIndex = 8
        '
        'txtSide3
        '
        Me.txtSide3.Enabled = False
        Me.txtSide3.Location = New System.Drawing.Point(228, 361)
        Me.txtSide3.Name = "txtSide3"
        Me.txtSide3.Size = New System.Drawing.Size(57, 20)
        Me.txtSide3.TabIndex = 9
        '
        'txtSide2
        '
        Me.txtSide2.Enabled = False
        Me.txtSide2.Location = New System.Drawing.Point(143, 361)
        Me.txtSide2.Name = "txtSide2"
        Me.txtSide2.Size = New System.Drawing.Size(48, 20)
        Me.txtSide2.TabIndex = 10
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(509, 411)
        Me.Controls.Add(Me.txtSide2)
        Me.Controls.Add(Me.txtSide3)
        Me.Controls.Add(Me.txtPerimeter)
        Me.Controls.Add(Me.txtArea)
        Me.Controls.Add(Me.txtSide1)
        Me.Controls.Add(Me.lblSide3)
        Me.Controls.Add(Me.lblSide2)
        Me.Controls.Add(Me.lblSide1)
        Me.Controls.Add(Me.lblPerimeter)
        Me.Controls.Add(Me.lblArea)
        Me.Controls.Add(Me.lblDraw)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.Text = "Assignment 4"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblDraw As System.Windows.Forms.Label
    Friend WithEvents lblArea As System.Windows.Forms.Label
    Friend WithEvents lblPerimeter As System.Windows.Forms.Label
    Friend WithEvents lblSide1 As System.Windows.Forms.Label
    Friend WithEvents lblSide2 As System.Windows.Forms.Label
    Friend WithEvents lblSide3 As System.Windows.Forms.Label
    Friend WithEvents txtSide1 As System.Windows.Forms.TextBox
    Friend WithEvents txtArea As System.Windows.Forms.TextBox
    Friend WithEvents txtPerimeter As System.Windows.Forms.TextBox
    Friend WithEvents txtSide3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSide2 As System.Windows.Forms.TextBox

End Class
