<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Enviar = New System.Windows.Forms.Button()
        Me.ValorEnviar = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Baudios = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ValorRecibido = New System.Windows.Forms.TextBox()
        Me.LogoIE = New System.Windows.Forms.PictureBox()
        Me.LogoUV = New System.Windows.Forms.PictureBox()
        Me.Abrir = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComAUsar = New System.Windows.Forms.TextBox()
        Me.Grafica = New System.Windows.Forms.PictureBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Fs = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.SegundosVentana = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NombreArchivo = New System.Windows.Forms.TextBox()
        Me.GrupoGrabar = New System.Windows.Forms.GroupBox()
        Me.BotonDetener = New System.Windows.Forms.Button()
        Me.BotonGrabar = New System.Windows.Forms.Button()
        Me.ImagenGrabando = New System.Windows.Forms.PictureBox()
        Me.ImagenNoGrabando = New System.Windows.Forms.PictureBox()
        CType(Me.LogoIE, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoUV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grafica, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GrupoGrabar.SuspendLayout()
        CType(Me.ImagenGrabando, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagenNoGrabando, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Enviar
        '
        Me.Enviar.Enabled = False
        Me.Enviar.Location = New System.Drawing.Point(385, 494)
        Me.Enviar.Margin = New System.Windows.Forms.Padding(4)
        Me.Enviar.Name = "Enviar"
        Me.Enviar.Size = New System.Drawing.Size(89, 32)
        Me.Enviar.TabIndex = 51
        Me.Enviar.Text = "ENVIAR"
        Me.Enviar.UseVisualStyleBackColor = True
        '
        'ValorEnviar
        '
        Me.ValorEnviar.Enabled = False
        Me.ValorEnviar.Location = New System.Drawing.Point(385, 465)
        Me.ValorEnviar.Margin = New System.Windows.Forms.Padding(4)
        Me.ValorEnviar.Name = "ValorEnviar"
        Me.ValorEnviar.Size = New System.Drawing.Size(88, 22)
        Me.ValorEnviar.TabIndex = 50
        Me.ValorEnviar.Text = "100"
        Me.ValorEnviar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Enabled = False
        Me.Label7.Location = New System.Drawing.Point(363, 442)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 16)
        Me.Label7.TabIndex = 49
        Me.Label7.Text = "VALOR A ENVIAR:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(16, 538)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(242, 16)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "M. EN I. B. PEDRO RAMIREZ SOTO"
        '
        'Label5
        '
        Me.Label5.Enabled = False
        Me.Label5.Location = New System.Drawing.Point(220, 439)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 39)
        Me.Label5.TabIndex = 47
        Me.Label5.Text = "ULTIMO VALOR RECIBIDO:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Baudios
        '
        Me.Baudios.Location = New System.Drawing.Point(147, 31)
        Me.Baudios.Margin = New System.Windows.Forms.Padding(4)
        Me.Baudios.Name = "Baudios"
        Me.Baudios.Size = New System.Drawing.Size(79, 22)
        Me.Baudios.TabIndex = 43
        Me.Baudios.Text = "115200"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(44, 31)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 16)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "VELOCIDAD:"
        '
        'ValorRecibido
        '
        Me.ValorRecibido.Enabled = False
        Me.ValorRecibido.Location = New System.Drawing.Point(235, 487)
        Me.ValorRecibido.Margin = New System.Windows.Forms.Padding(4)
        Me.ValorRecibido.Name = "ValorRecibido"
        Me.ValorRecibido.Size = New System.Drawing.Size(89, 22)
        Me.ValorRecibido.TabIndex = 41
        '
        'LogoIE
        '
        Me.LogoIE.Image = CType(resources.GetObject("LogoIE.Image"), System.Drawing.Image)
        Me.LogoIE.Location = New System.Drawing.Point(151, 426)
        Me.LogoIE.Margin = New System.Windows.Forms.Padding(4)
        Me.LogoIE.Name = "LogoIE"
        Me.LogoIE.Size = New System.Drawing.Size(61, 106)
        Me.LogoIE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoIE.TabIndex = 40
        Me.LogoIE.TabStop = False
        '
        'LogoUV
        '
        Me.LogoUV.Image = CType(resources.GetObject("LogoUV.Image"), System.Drawing.Image)
        Me.LogoUV.Location = New System.Drawing.Point(20, 426)
        Me.LogoUV.Margin = New System.Windows.Forms.Padding(4)
        Me.LogoUV.Name = "LogoUV"
        Me.LogoUV.Size = New System.Drawing.Size(119, 106)
        Me.LogoUV.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoUV.TabIndex = 39
        Me.LogoUV.TabStop = False
        '
        'Abrir
        '
        Me.Abrir.Location = New System.Drawing.Point(235, 9)
        Me.Abrir.Margin = New System.Windows.Forms.Padding(4)
        Me.Abrir.Name = "Abrir"
        Me.Abrir.Size = New System.Drawing.Size(95, 47)
        Me.Abrir.TabIndex = 38
        Me.Abrir.Text = "ABRIR PUERTO"
        Me.Abrir.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(44, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 16)
        Me.Label1.TabIndex = 37
        Me.Label1.Text = "PUERTO:"
        '
        'ComAUsar
        '
        Me.ComAUsar.Location = New System.Drawing.Point(147, 6)
        Me.ComAUsar.Margin = New System.Windows.Forms.Padding(4)
        Me.ComAUsar.Name = "ComAUsar"
        Me.ComAUsar.Size = New System.Drawing.Size(79, 22)
        Me.ComAUsar.TabIndex = 36
        Me.ComAUsar.Text = "COM3"
        '
        'Grafica
        '
        Me.Grafica.BackColor = System.Drawing.Color.Black
        Me.Grafica.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Grafica.Location = New System.Drawing.Point(16, 107)
        Me.Grafica.Margin = New System.Windows.Forms.Padding(4)
        Me.Grafica.Name = "Grafica"
        Me.Grafica.Size = New System.Drawing.Size(692, 314)
        Me.Grafica.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.Grafica.TabIndex = 35
        Me.Grafica.TabStop = False
        '
        'SerialPort1
        '
        Me.SerialPort1.BaudRate = 115200
        Me.SerialPort1.PortName = "COM3"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(363, 15)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(32, 16)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "Fs ="
        '
        'Fs
        '
        Me.Fs.Location = New System.Drawing.Point(404, 11)
        Me.Fs.Margin = New System.Windows.Forms.Padding(4)
        Me.Fs.Name = "Fs"
        Me.Fs.Size = New System.Drawing.Size(51, 22)
        Me.Fs.TabIndex = 57
        Me.Fs.Text = "10"
        Me.Fs.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(464, 15)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(23, 16)
        Me.Label10.TabIndex = 58
        Me.Label10.Text = "Hz"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(363, 39)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(146, 16)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "Segundos por ventana:"
        '
        'SegundosVentana
        '
        Me.SegundosVentana.Location = New System.Drawing.Point(516, 31)
        Me.SegundosVentana.Margin = New System.Windows.Forms.Padding(4)
        Me.SegundosVentana.Name = "SegundosVentana"
        Me.SegundosVentana.Size = New System.Drawing.Size(44, 22)
        Me.SegundosVentana.TabIndex = 60
        Me.SegundosVentana.Text = "30"
        Me.SegundosVentana.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(44, 59)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(92, 16)
        Me.Label3.TabIndex = 61
        Me.Label3.Text = "Archivo datos:"
        '
        'NombreArchivo
        '
        Me.NombreArchivo.Location = New System.Drawing.Point(47, 79)
        Me.NombreArchivo.Margin = New System.Windows.Forms.Padding(4)
        Me.NombreArchivo.Name = "NombreArchivo"
        Me.NombreArchivo.Size = New System.Drawing.Size(119, 22)
        Me.NombreArchivo.TabIndex = 62
        Me.NombreArchivo.Text = "Datos.txt"
        '
        'GrupoGrabar
        '
        Me.GrupoGrabar.Controls.Add(Me.BotonDetener)
        Me.GrupoGrabar.Controls.Add(Me.BotonGrabar)
        Me.GrupoGrabar.Enabled = False
        Me.GrupoGrabar.Location = New System.Drawing.Point(503, 430)
        Me.GrupoGrabar.Margin = New System.Windows.Forms.Padding(4)
        Me.GrupoGrabar.Name = "GrupoGrabar"
        Me.GrupoGrabar.Padding = New System.Windows.Forms.Padding(4)
        Me.GrupoGrabar.Size = New System.Drawing.Size(205, 95)
        Me.GrupoGrabar.TabIndex = 64
        Me.GrupoGrabar.TabStop = False
        Me.GrupoGrabar.Text = "GRABAR"
        '
        'BotonDetener
        '
        Me.BotonDetener.Image = CType(resources.GetObject("BotonDetener.Image"), System.Drawing.Image)
        Me.BotonDetener.Location = New System.Drawing.Point(103, 22)
        Me.BotonDetener.Margin = New System.Windows.Forms.Padding(4)
        Me.BotonDetener.Name = "BotonDetener"
        Me.BotonDetener.Size = New System.Drawing.Size(79, 64)
        Me.BotonDetener.TabIndex = 1
        Me.BotonDetener.UseVisualStyleBackColor = True
        '
        'BotonGrabar
        '
        Me.BotonGrabar.Image = CType(resources.GetObject("BotonGrabar.Image"), System.Drawing.Image)
        Me.BotonGrabar.Location = New System.Drawing.Point(13, 23)
        Me.BotonGrabar.Margin = New System.Windows.Forms.Padding(4)
        Me.BotonGrabar.Name = "BotonGrabar"
        Me.BotonGrabar.Size = New System.Drawing.Size(79, 64)
        Me.BotonGrabar.TabIndex = 0
        Me.BotonGrabar.UseVisualStyleBackColor = True
        '
        'ImagenGrabando
        '
        Me.ImagenGrabando.Image = CType(resources.GetObject("ImagenGrabando.Image"), System.Drawing.Image)
        Me.ImagenGrabando.Location = New System.Drawing.Point(573, 16)
        Me.ImagenGrabando.Margin = New System.Windows.Forms.Padding(4)
        Me.ImagenGrabando.Name = "ImagenGrabando"
        Me.ImagenGrabando.Size = New System.Drawing.Size(67, 62)
        Me.ImagenGrabando.TabIndex = 65
        Me.ImagenGrabando.TabStop = False
        Me.ImagenGrabando.Visible = False
        '
        'ImagenNoGrabando
        '
        Me.ImagenNoGrabando.Image = CType(resources.GetObject("ImagenNoGrabando.Image"), System.Drawing.Image)
        Me.ImagenNoGrabando.Location = New System.Drawing.Point(648, 15)
        Me.ImagenNoGrabando.Margin = New System.Windows.Forms.Padding(4)
        Me.ImagenNoGrabando.Name = "ImagenNoGrabando"
        Me.ImagenNoGrabando.Size = New System.Drawing.Size(67, 62)
        Me.ImagenNoGrabando.TabIndex = 66
        Me.ImagenNoGrabando.TabStop = False
        Me.ImagenNoGrabando.Visible = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(725, 565)
        Me.Controls.Add(Me.ImagenNoGrabando)
        Me.Controls.Add(Me.ImagenGrabando)
        Me.Controls.Add(Me.GrupoGrabar)
        Me.Controls.Add(Me.NombreArchivo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.SegundosVentana)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Fs)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Enviar)
        Me.Controls.Add(Me.ValorEnviar)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Baudios)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ValorRecibido)
        Me.Controls.Add(Me.LogoIE)
        Me.Controls.Add(Me.LogoUV)
        Me.Controls.Add(Me.Abrir)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComAUsar)
        Me.Controls.Add(Me.Grafica)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.Text = "RECIBE-GRAFICA-ALMACENA-ENVIA"
        CType(Me.LogoIE, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoUV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grafica, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GrupoGrabar.ResumeLayout(False)
        CType(Me.ImagenGrabando, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagenNoGrabando, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Enviar As System.Windows.Forms.Button
    Friend WithEvents ValorEnviar As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Baudios As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ValorRecibido As System.Windows.Forms.TextBox
    Friend WithEvents LogoIE As System.Windows.Forms.PictureBox
    Friend WithEvents LogoUV As System.Windows.Forms.PictureBox
    Friend WithEvents Abrir As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComAUsar As System.Windows.Forms.TextBox
    Friend WithEvents Grafica As System.Windows.Forms.PictureBox
    Friend WithEvents SerialPort1 As System.IO.Ports.SerialPort
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Fs As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents SegundosVentana As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents NombreArchivo As System.Windows.Forms.TextBox
    Friend WithEvents GrupoGrabar As System.Windows.Forms.GroupBox
    Friend WithEvents BotonDetener As System.Windows.Forms.Button
    Friend WithEvents BotonGrabar As System.Windows.Forms.Button
    Friend WithEvents ImagenGrabando As System.Windows.Forms.PictureBox
    Friend WithEvents ImagenNoGrabando As System.Windows.Forms.PictureBox

End Class
