<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.btn_Print = New System.Windows.Forms.Button()
        Me.btAbrirCajon5Pin = New System.Windows.Forms.Button()
        Me.btAbrirCajon1Pin = New System.Windows.Forms.Button()
        Me.txImpresora = New System.Windows.Forms.TextBox()
        Me.lkEjecutar = New System.Windows.Forms.LinkLabel()
        Me.txControl = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'btn_Print
        '
        Me.btn_Print.Location = New System.Drawing.Point(10, 13)
        Me.btn_Print.Name = "btn_Print"
        Me.btn_Print.Size = New System.Drawing.Size(230, 70)
        Me.btn_Print.TabIndex = 0
        Me.btn_Print.Text = "Prints Receipt"
        Me.btn_Print.UseVisualStyleBackColor = True
        '
        'btAbrirCajon5Pin
        '
        Me.btAbrirCajon5Pin.Location = New System.Drawing.Point(12, 89)
        Me.btAbrirCajon5Pin.Name = "btAbrirCajon5Pin"
        Me.btAbrirCajon5Pin.Size = New System.Drawing.Size(230, 70)
        Me.btAbrirCajon5Pin.TabIndex = 0
        Me.btAbrirCajon5Pin.Text = "Abrir Cajón 5 pin"
        Me.btAbrirCajon5Pin.UseVisualStyleBackColor = True
        '
        'btAbrirCajon1Pin
        '
        Me.btAbrirCajon1Pin.Location = New System.Drawing.Point(12, 165)
        Me.btAbrirCajon1Pin.Name = "btAbrirCajon1Pin"
        Me.btAbrirCajon1Pin.Size = New System.Drawing.Size(230, 70)
        Me.btAbrirCajon1Pin.TabIndex = 0
        Me.btAbrirCajon1Pin.Text = "Abrir Cajón 1 pin"
        Me.btAbrirCajon1Pin.UseVisualStyleBackColor = True
        '
        'txImpresora
        '
        Me.txImpresora.Location = New System.Drawing.Point(12, 262)
        Me.txImpresora.Name = "txImpresora"
        Me.txImpresora.Size = New System.Drawing.Size(228, 20)
        Me.txImpresora.TabIndex = 1
        Me.txImpresora.Text = "SELTETEC SRP-330"
        '
        'lkEjecutar
        '
        Me.lkEjecutar.AutoSize = True
        Me.lkEjecutar.Location = New System.Drawing.Point(194, 241)
        Me.lkEjecutar.Name = "lkEjecutar"
        Me.lkEjecutar.Size = New System.Drawing.Size(46, 13)
        Me.lkEjecutar.TabIndex = 2
        Me.lkEjecutar.TabStop = True
        Me.lkEjecutar.Text = "Ejecutar"
        '
        'txControl
        '
        Me.txControl.Location = New System.Drawing.Point(12, 238)
        Me.txControl.Name = "txControl"
        Me.txControl.Size = New System.Drawing.Size(176, 20)
        Me.txControl.TabIndex = 3
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(246, 13)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(236, 23)
        Me.Button2.TabIndex = 4
        Me.Button2.Text = "x"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(246, 42)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(236, 23)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "p"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(248, 71)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(236, 23)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "P"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(248, 100)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(236, 23)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "w"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(248, 129)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(236, 23)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "i"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(248, 158)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(236, 23)
        Me.Button7.TabIndex = 4
        Me.Button7.Text = "d"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(248, 189)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(236, 23)
        Me.Button8.TabIndex = 4
        Me.Button8.Text = "a"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(248, 218)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(236, 23)
        Me.Button9.TabIndex = 4
        Me.Button9.Text = "z"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(494, 292)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.txControl)
        Me.Controls.Add(Me.lkEjecutar)
        Me.Controls.Add(Me.txImpresora)
        Me.Controls.Add(Me.btAbrirCajon1Pin)
        Me.Controls.Add(Me.btAbrirCajon5Pin)
        Me.Controls.Add(Me.btn_Print)
        Me.Name = "Form1"
        Me.Text = "CYROVIA VB.net Program"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btn_Print As System.Windows.Forms.Button
    Friend WithEvents btAbrirCajon5Pin As System.Windows.Forms.Button
    Friend WithEvents btAbrirCajon1Pin As System.Windows.Forms.Button
    Friend WithEvents txImpresora As System.Windows.Forms.TextBox
    Friend WithEvents lkEjecutar As System.Windows.Forms.LinkLabel
    Friend WithEvents txControl As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button

End Class
