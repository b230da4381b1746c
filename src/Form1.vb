Option Explicit On

Imports System.Drawing.Bitmap
Imports System.Drawing.Pen
Imports System.Drawing.Imaging
Imports System.Text

Public Class Form1
    Dim desplaza As Integer                         'Indica si se van a dezplazar los datos en la gráfica
    Dim Abierto As Boolean                          'Indica si se abrió RECIBE-GRAFICA-ALMACENA-ENVIA
    Dim datos(1000000) As Integer                      'Arreglo con los datos después de procesados
    Dim ultimos(5) As Byte                          'Arreglo para guardar los últimos datos
    Dim Archivo As System.IO.FileStream             'Archivo en disco que almacena los datos recibidos
    Dim estado As Byte                              'Máquina de estados para recepción de datos
    Dim H, L, c1, c2 As Byte                        'Código binario recibido
    Dim n As Integer                                'Contador de decimación (1 para transmitir, 2 para graficar y almacenar)
    Dim x As Integer                                'Contador de la posición en el eje de las X
    Dim valor1, valor1_ant As Integer                          'Binario recibido transformado a entero
    Dim Imagen1, Imagen2 As Bitmap                  'Disco auxiliar (doble buffer)
    Dim Grafica1, Grafica2 As Graphics              'Dibujar en el disco acxiliar
    Dim ColorFondo, ColorLinea As Pen               'Incluir colores
    Dim CloneRect As Rectangle                      'Para hacer copia a disco auxiliar
    Dim format As PixelFormat
    Dim AnchoGrafica As Integer
    Dim Grabando As Boolean

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Abierto = False                                     'No se a abierto a RECIBE-GRAFICA-ALMACENA-ENVIA
        desplaza = 1                                        'Se va a dezplazar la gráfica
        estado = 0                                          'Estado inicial de recepción del indicador
        ultimos(1) = 0                                      'Cero a los últimos 5 datos
        ultimos(2) = 0
        ultimos(3) = 0
        ultimos(4) = 0
        ultimos(5) = 0
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Do While SerialPort1.BytesToRead > 2
            c1 = SerialPort1.ReadByte()                                   'Leer dato recibido
            ' Each sample arrives as the marker bytes 100 and 200 followed by the high byte and
            ' then the low byte. c2 holds the byte read before c1.
            If (c2 = 100) And (c1 = 200) Then
                estado = 0
                H = SerialPort1.ReadByte()
                L = SerialPort1.ReadByte()
                ' The high byte comes first, so H = 3 and L = 232 give 3 * 256 + 232 = 1000.
                valor1 = L + 256 * H                                     'Obtener el valor
                Dim UTF8 As System.Text.Encoding
                UTF8 = New UTF8Encoding(True)
                ' Str puts a leading space before non-negative numbers, so the values in the file
                ' are separated by spaces and there are no line breaks.
                Dim EscribirArchivo() As Byte = UTF8.GetBytes(Str(valor1))
                If Grabando = True Then
                    Archivo.Write(EscribirArchivo, 0, EscribirArchivo.Length)
                End If

                n += 1                                                   'Se quiere decimar con respecto a la frecuencia de muestreo

                If n = 1 Then
                    ValorRecibido.Text = valor1
                    n = 0
                End If

                ' The / operator divides as floating point and the Integer store rounds to even.
                ' For example, 1000 becomes 250, and 1022 becomes 256.
                valor1 = valor1 / 4                                      'Escalar al rango de visualización de la gráfica

                datos(x) = valor1                                        'Almacenar valor
                ' This blanks the column ahead of the cursor with a 3-pixel black pen, so the new
                ' trace sweeps over the old one instead of scrolling.
                Grafica1.DrawLine(ColorFondo, x + 1, 0, x + 1, 500)      'Borrar segmento de linea a dibujar 
                ' The y axis is flipped so larger values sit higher. A scaled value of 250 is
                ' drawn at row 5. After a wrap, the first segment starts from the last value of
                ' the previous sweep.
                Grafica1.DrawLine(ColorLinea, x, 255 - valor1_ant, x + 1, 255 - valor1)    'Dibujar segmento de linea
                ' Assigning the image again is what makes the PictureBox repaint after each
                ' sample.
                Grafica.Image = Imagen1
                valor1_ant = valor1                                      'Almacenar valor de X actual como pasada
                ' There is one pixel per sample. With Fs = 10 and 30 seconds, the width is 300, so
                ' a full sweep shows 30 seconds. x always stays below AnchoGrafica, so
                ' AnchoGrafica must not exceed 1000001 or datos overflows.
                If (x < AnchoGrafica - 1) Then                                  'Limite de datos en X
                    x = x + 1                                            'Dezplazar contador de datos
                Else                                                     'Cuando se llega al fondo
                    x = 0                                                'Limpiar pantalla
                End If
            End If
            c2 = c1
        Loop
    End Sub

    Private Sub BotonGrabar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonGrabar.Click
        ' This only sets the flag. The file has already been open since the port opened, and
        ' samples are appended from the next tick on.
        If Grabando = False Then
            Grabando = True
            BotonGrabar.Image = ImagenGrabando.Image
        End If
    End Sub

    Private Sub BotonDetener_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotonDetener.Click
        Grabando = False
        BotonGrabar.Image = ImagenNoGrabando.Image
    End Sub

    Private Sub Abrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abrir.Click
        Grabando = False
        BotonGrabar.Image = ImagenNoGrabando.Image

        If Abierto = False Then                                         'Si no se ha abierto el puerto...
            SerialPort1.BaudRate = Baudios.Text                         'Obtener la velocidad para configurar el puerto
            SerialPort1.PortName = ComAUsar.Text                         'Obtener el puerto que se va a usar
            Try
                SerialPort1.Open()                                              'Abrir puerto
                ' The timer ticks on the UI thread, so no tick can run until this handler returns and
                ' the bitmaps below exist.
                Timer1.Enabled = True                                           'Habilitar el temporizador
                ' The width is fixed when the port opens. That is why Fs and SegundosVentana stay
                ' disabled while the port is open.
                AnchoGrafica = Val(Fs.Text) * Val(SegundosVentana.Text)
                Imagen1 = New Bitmap(AnchoGrafica, 256)                       'Declarar imagen en memoria
                Imagen2 = New Bitmap(AnchoGrafica, 256)                       'Declarar imagen en memoria
                Grafica1 = Graphics.FromImage(Imagen1)                          'Área donde se puede grafica en el mapa de bits en memoria
                Grafica2 = Graphics.FromImage(Imagen2)                          'Área donde se puede grafica en el mapa de bits en memoria
                ColorFondo = New Pen(Brushes.Black, 3)                          'Color negro
                ColorLinea = New Pen(Brushes.Yellow, 3)                         'Color amarillo
                CloneRect = New Rectangle(1, 0, AnchoGrafica - 1, 256)          'Tamaño del cuadro a recortar
                format = Imagen1.PixelFormat                                    ' Tomar el formato de píxel actual
                x = 0                                                           'Apuntarle al primer dato del arreglo
                ' Every open truncates the file, so anything recorded in an earlier session is lost.
                Archivo = System.IO.File.Create(NombreArchivo.Text)           'Vaciar archivo
            Catch ex As Exception
                ' A failure here leaves the port closed and the timer stopped, so it can be opened again.
                Timer1.Enabled = False
                SerialPort1.Close()
                MsgBox(ex.Message)
                Exit Sub
            End Try

            Abierto = True                                                  'Almacenar que está abierto 
            Abrir.Text = "CERRAR PUERTO"
            Label7.Enabled = True
            Label5.Enabled = True
            ValorRecibido.Enabled = True
            ValorEnviar.Enabled = True
            Enviar.Enabled = True
            GrupoGrabar.Enabled = True
            Fs.Enabled = False
            SegundosVentana.Enabled = False
            NombreArchivo.Enabled = False
        Else                                                            'Si ya se había abierto el puerto, entonces cerrar
            ' The timer stops before the port closes, so no tick reads from a closed port.
            Timer1.Enabled = False
            SerialPort1.Close()                                             'Cerrar puerto
            Abierto = False
            ' Closing the file also ends any recording still in progress.
            Archivo.Close()                                                 'Terminar de vaciar archivo
            ' The next open makes new ones. Imagen1 is kept because the graph still shows it.
            Grafica1.Dispose()
            Grafica2.Dispose()
            Imagen2.Dispose()
            ColorFondo.Dispose()
            ColorLinea.Dispose()
            Abrir.Text = "ABRIR PUERTO"

            Label7.Enabled = False
            Label5.Enabled = False
            ValorRecibido.Enabled = False
            ValorEnviar.Enabled = False
            Enviar.Enabled = False
            GrupoGrabar.Enabled = False
            Fs.Enabled = True
            SegundosVentana.Enabled = True
            NombreArchivo.Enabled = True
        End If
    End Sub

    Private Sub Enviar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enviar.Click
        Dim w As Byte
        ' Int truncates downward, so "12.7" sends 12. The Byte assignment accepts only 0 to 255;
        ' anything else is reported and nothing is sent.
        Try
            w = Int(ValorEnviar.Text)
        Catch
            MsgBox("El valor a enviar debe ser un número de 0 a 255")
            Exit Sub
        End Try
        SerialPort1.Write(New Byte() {w}, 0, 1)
    End Sub

    Public Sub Clone_Example(ByVal e As PaintEventArgs)
        ' Create a Bitmap object from an image file.
        Dim myBitmap As New Bitmap("Grapes.jpg")
        ' Declare a Rectangle object.
        Dim cloneRect As New Rectangle(0, 0, 100, 100)
        ' Get the format of the image.
        Dim format As PixelFormat = myBitmap.PixelFormat
        ' Clone a portion of the Bitmap object.
        Dim cloneBitmap As Bitmap = myBitmap.Clone(cloneRect, format)
        ' Draw the cloned portion of the Bitmap object.
        e.Graphics.DrawImage(cloneBitmap, 0, 0)
    End Sub
End Class
