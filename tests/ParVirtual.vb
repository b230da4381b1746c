' The tests' own null-modem pair, linked by socat as in stubs/dispositivo.sh: the program's end is
' typed into PUERTO, and the test plays the device on the other end.
Public Class ParVirtual
    Implements IDisposable
    Private ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly Socat As Process
    Public ReadOnly Programa As String = Path.Combine(Carpeta, "programa")
    Public ReadOnly Archivo As String = Path.Combine(Carpeta, "Datos.txt")
    Public ReadOnly Dispositivo As SerialPort

    Public Sub New()
        Directory.CreateDirectory(Carpeta)
        Dim extremo = Path.Combine(Carpeta, "dispositivo")
        Socat = Process.Start("socat", $"pty,raw,echo=0,link={Programa} pty,raw,echo=0,link={extremo}")
        Esperar(Function() File.Exists(Programa) And File.Exists(extremo))
        Dispositivo = New SerialPort(extremo) With {.ReadTimeout = 5000}
        Dispositivo.Open()
    End Sub

    Public Sub EnviarTramas(ParamArray valores() As Integer)
        For Each v In valores
            Dispositivo.Write(New Byte() {100, 200, v \ 256, v Mod 256}, 0, 4)
        Next
    End Sub

    ' Form1 as the program shows it, with PUERTO and the data file pointed at this pair.
    Public Function Form(Optional segundos As String = "30") As Form1
        Form = New Form1()
        Form.Show()
        Form.ComAUsar.Text = Programa
        Form.NombreArchivo.Text = Archivo
        Form.SegundosVentana.Text = segundos
    End Function

    ' Lets Timer1 tick until the condition holds or five seconds pass.
    Public Shared Sub Esperar(condicion As Func(Of Boolean))
        Dim limite = Date.Now.AddSeconds(5)
        Do Until condicion() OrElse Date.Now > limite
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop
    End Sub

    ' Presses the button and closes the message box that it shows; tells whether one was shown.
    Public Shared Function MuestraMensaje(boton As Button) As Boolean
        Using t As New Timer() With {.Interval = 100, .Enabled = True}
            AddHandler t.Tick, Sub()
                                   Dim caja = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(o) o.Modal)
                                   If caja IsNot Nothing Then MuestraMensaje = True : caja.Close()
                               End Sub
            boton.PerformClick()
        End Using
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispositivo.Close()
        Socat.Kill()
        Directory.Delete(Carpeta, True)
    End Sub
End Class
