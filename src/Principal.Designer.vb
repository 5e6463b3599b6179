<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Principal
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

    'NOTE: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonSalir = New System.Windows.Forms.Button()
        Me.ButtonNota = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonEmpresas = New System.Windows.Forms.Button()
        Me.ButtonHTML = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Zip1 = New ComponentSoft.Compression.Zip()
        Me.SuspendLayout()
        '
        'ButtonSalir
        '
        Me.ButtonSalir.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.ButtonSalir.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Silver
        Me.ButtonSalir.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSalir.Location = New System.Drawing.Point(285, 498)
        Me.ButtonSalir.Name = "ButtonSalir"
        Me.ButtonSalir.Size = New System.Drawing.Size(237, 32)
        Me.ButtonSalir.TabIndex = 0
        Me.ButtonSalir.Text = "Salir"
        Me.ButtonSalir.UseVisualStyleBackColor = True
        '
        'ButtonNota
        '
        Me.ButtonNota.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNota.Location = New System.Drawing.Point(26, 460)
        Me.ButtonNota.Name = "ButtonNota"
        Me.ButtonNota.Size = New System.Drawing.Size(237, 32)
        Me.ButtonNota.TabIndex = 1
        Me.ButtonNota.Text = "Memoria de Uso"
        Me.ButtonNota.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(285, 422)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(237, 32)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Índices"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ButtonEmpresas
        '
        Me.ButtonEmpresas.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonEmpresas.Location = New System.Drawing.Point(285, 283)
        Me.ButtonEmpresas.Name = "ButtonEmpresas"
        Me.ButtonEmpresas.Size = New System.Drawing.Size(237, 32)
        Me.ButtonEmpresas.TabIndex = 2
        Me.ButtonEmpresas.Text = "Empresas Colaboradoras"
        Me.ButtonEmpresas.UseVisualStyleBackColor = True
        Me.ButtonEmpresas.Visible = False
        '
        'ButtonHTML
        '
        Me.ButtonHTML.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonHTML.Location = New System.Drawing.Point(26, 422)
        Me.ButtonHTML.Name = "ButtonHTML"
        Me.ButtonHTML.Size = New System.Drawing.Size(237, 32)
        Me.ButtonHTML.TabIndex = 4
        Me.ButtonHTML.Text = "VER BASE DE DATOS HTML"
        Me.ButtonHTML.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(26, 498)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(237, 32)
        Me.Button1.TabIndex = 5
        Me.Button1.Text = "Desinstalar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(26, 245)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(237, 32)
        Me.Button2.TabIndex = 6
        Me.Button2.Text = "VER BASE DE DATOS BC3"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Zip1
        '
        Me.Zip1.SynchronizingObject = Me
        '
        'Principal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(553, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonHTML)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ButtonEmpresas)
        Me.Controls.Add(Me.ButtonNota)
        Me.Controls.Add(Me.ButtonSalir)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Principal"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonSalir As System.Windows.Forms.Button
    Friend WithEvents ButtonNota As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ButtonEmpresas As System.Windows.Forms.Button
    Friend WithEvents ButtonHTML As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Zip1 As ComponentSoft.Compression.Zip
End Class
