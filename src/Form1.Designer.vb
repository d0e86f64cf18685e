<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Button1 = New System.Windows.Forms.Button
        Me.Txt_Box_Bas = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Txt_Box_Imgtool = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Txt_Box_Emu = New System.Windows.Forms.TextBox
        Me.Btn_Bas = New System.Windows.Forms.Button
        Me.Btn_Imgtool = New System.Windows.Forms.Button
        Me.Btn_Mess = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Btn_Dsk = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Txt_Box_Dsk = New System.Windows.Forms.TextBox
        Me.Chk_Box_TempDsk = New System.Windows.Forms.CheckBox
        Me.Chk_Box_TempFileName = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = My.Resources.Resources.merge
        Me.Button1.Location = New System.Drawing.Point(16, 15)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(199, 66)
        Me.Button1.TabIndex = 0
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Txt_Box_Bas
        '
        Me.Txt_Box_Bas.BackColor = System.Drawing.Color.GreenYellow
        Me.Txt_Box_Bas.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Box_Bas.Location = New System.Drawing.Point(16, 117)
        Me.Txt_Box_Bas.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Box_Bas.Name = "Txt_Box_Bas"
        Me.Txt_Box_Bas.Size = New System.Drawing.Size(305, 25)
        Me.Txt_Box_Bas.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.GreenYellow
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(16, 93)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Path to BAS file"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.GreenYellow
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label2.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(16, 191)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Path to IMGTOOL"
        '
        'Txt_Box_Imgtool
        '
        Me.Txt_Box_Imgtool.BackColor = System.Drawing.Color.GreenYellow
        Me.Txt_Box_Imgtool.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Box_Imgtool.Location = New System.Drawing.Point(16, 215)
        Me.Txt_Box_Imgtool.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Box_Imgtool.Name = "Txt_Box_Imgtool"
        Me.Txt_Box_Imgtool.Size = New System.Drawing.Size(305, 25)
        Me.Txt_Box_Imgtool.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.GreenYellow
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(16, 253)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 20)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Path to MAME"
        '
        'Txt_Box_Emu
        '
        Me.Txt_Box_Emu.BackColor = System.Drawing.Color.GreenYellow
        Me.Txt_Box_Emu.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Box_Emu.Location = New System.Drawing.Point(16, 277)
        Me.Txt_Box_Emu.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Box_Emu.Name = "Txt_Box_Emu"
        Me.Txt_Box_Emu.Size = New System.Drawing.Size(305, 25)
        Me.Txt_Box_Emu.TabIndex = 5
        '
        'Btn_Bas
        '
        Me.Btn_Bas.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Btn_Bas.Image = My.Resources.Resources.kappfinder
        Me.Btn_Bas.Location = New System.Drawing.Point(331, 108)
        Me.Btn_Bas.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Bas.Name = "Btn_Bas"
        Me.Btn_Bas.Size = New System.Drawing.Size(43, 42)
        Me.Btn_Bas.TabIndex = 7
        Me.Btn_Bas.UseVisualStyleBackColor = True
        '
        'Btn_Imgtool
        '
        Me.Btn_Imgtool.Image = My.Resources.Resources.kappfinder
        Me.Btn_Imgtool.Location = New System.Drawing.Point(331, 206)
        Me.Btn_Imgtool.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Imgtool.Name = "Btn_Imgtool"
        Me.Btn_Imgtool.Size = New System.Drawing.Size(43, 42)
        Me.Btn_Imgtool.TabIndex = 8
        Me.Btn_Imgtool.UseVisualStyleBackColor = True
        '
        'Btn_Mess
        '
        Me.Btn_Mess.Image = My.Resources.Resources.kappfinder
        Me.Btn_Mess.Location = New System.Drawing.Point(331, 268)
        Me.Btn_Mess.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Mess.Name = "Btn_Mess"
        Me.Btn_Mess.Size = New System.Drawing.Size(43, 42)
        Me.Btn_Mess.TabIndex = 9
        Me.Btn_Mess.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Btn_Dsk
        '
        Me.Btn_Dsk.Image = My.Resources.Resources.kappfinder
        Me.Btn_Dsk.Location = New System.Drawing.Point(331, 330)
        Me.Btn_Dsk.Margin = New System.Windows.Forms.Padding(4)
        Me.Btn_Dsk.Name = "Btn_Dsk"
        Me.Btn_Dsk.Size = New System.Drawing.Size(43, 42)
        Me.Btn_Dsk.TabIndex = 12
        Me.Btn_Dsk.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.GreenYellow
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(16, 315)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 20)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Path to DSK"
        '
        'Txt_Box_Dsk
        '
        Me.Txt_Box_Dsk.BackColor = System.Drawing.Color.GreenYellow
        Me.Txt_Box_Dsk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Txt_Box_Dsk.Location = New System.Drawing.Point(16, 339)
        Me.Txt_Box_Dsk.Margin = New System.Windows.Forms.Padding(4)
        Me.Txt_Box_Dsk.Name = "Txt_Box_Dsk"
        Me.Txt_Box_Dsk.Size = New System.Drawing.Size(305, 25)
        Me.Txt_Box_Dsk.TabIndex = 10
        '
        'Chk_Box_TempDsk
        '
        Me.Chk_Box_TempDsk.AutoSize = True
        Me.Chk_Box_TempDsk.BackColor = System.Drawing.Color.GreenYellow
        Me.Chk_Box_TempDsk.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Box_TempDsk.Location = New System.Drawing.Point(16, 372)
        Me.Chk_Box_TempDsk.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_Box_TempDsk.Name = "Chk_Box_TempDsk"
        Me.Chk_Box_TempDsk.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Chk_Box_TempDsk.Size = New System.Drawing.Size(231, 22)
        Me.Chk_Box_TempDsk.TabIndex = 13
        Me.Chk_Box_TempDsk.Text = "Use a temporary disk image"
        Me.Chk_Box_TempDsk.UseVisualStyleBackColor = False
        '
        'Chk_Box_TempFileName
        '
        Me.Chk_Box_TempFileName.AutoSize = True
        Me.Chk_Box_TempFileName.BackColor = System.Drawing.Color.GreenYellow
        Me.Chk_Box_TempFileName.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chk_Box_TempFileName.Location = New System.Drawing.Point(16, 150)
        Me.Chk_Box_TempFileName.Margin = New System.Windows.Forms.Padding(4)
        Me.Chk_Box_TempFileName.Name = "Chk_Box_TempFileName"
        Me.Chk_Box_TempFileName.Padding = New System.Windows.Forms.Padding(10, 0, 0, 0)
        Me.Chk_Box_TempFileName.Size = New System.Drawing.Size(220, 22)
        Me.Chk_Box_TempFileName.TabIndex = 14
        Me.Chk_Box_TempFileName.Text = "Use a temporary file name"
        Me.Chk_Box_TempFileName.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.fondo1
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(391, 406)
        Me.Controls.Add(Me.Chk_Box_TempFileName)
        Me.Controls.Add(Me.Chk_Box_TempDsk)
        Me.Controls.Add(Me.Btn_Dsk)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Txt_Box_Dsk)
        Me.Controls.Add(Me.Btn_Mess)
        Me.Controls.Add(Me.Btn_Imgtool)
        Me.Controls.Add(Me.Btn_Bas)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Txt_Box_Emu)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Txt_Box_Imgtool)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Txt_Box_Bas)
        Me.Controls.Add(Me.Button1)
        Me.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.Text = "CoCoCode Merger"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Txt_Box_Bas As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txt_Box_Imgtool As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Txt_Box_Emu As System.Windows.Forms.TextBox
    Friend WithEvents Btn_Bas As System.Windows.Forms.Button
    Friend WithEvents Btn_Imgtool As System.Windows.Forms.Button
    Friend WithEvents Btn_Mess As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Btn_Dsk As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Txt_Box_Dsk As System.Windows.Forms.TextBox
    Friend WithEvents Chk_Box_TempDsk As System.Windows.Forms.CheckBox
    Friend WithEvents Chk_Box_TempFileName As System.Windows.Forms.CheckBox

End Class
