<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    <Fact>
    Public Sub InicioAbreLaVentanaConSusImagenes()
        Dim aplicacion = Activator.CreateInstance(GetType(Form1).Assembly.GetType("RecibeGraficaAlmacenaEnvia.My.MyApplication"), True)
        Dim tipo = aplicacion.GetType()
        tipo.GetMethod("OnCreateMainForm", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(aplicacion, Nothing)
        Using f As Form1 = tipo.GetProperty("MainForm", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(aplicacion)
            f.Show()
            Assert.Equal("RECIBE-GRAFICA-ALMACENA-ENVIA", f.Text)
            For Each imagen In {f.LogoIE.Image, f.LogoUV.Image, f.BotonDetener.Image, f.BotonGrabar.Image, f.ImagenGrabando.Image, f.ImagenNoGrabando.Image}
                Assert.NotNull(imagen)
            Next
        End Using
    End Sub

    <Fact>
    Public Sub CloneExampleDibujaLaEsquinaDe100x100DeGrapes()
        Using uvas As New Bitmap(200, 200), g = Graphics.FromImage(uvas)
            g.Clear(Color.Green)
            uvas.Save("Grapes.jpg", Imaging.ImageFormat.Jpeg)
        End Using
        Using lienzo As New Bitmap(200, 200), g = Graphics.FromImage(lienzo), f As New Form1()
            g.Clear(Color.White)
            f.Clone_Example(New PaintEventArgs(g, New Rectangle(0, 0, 200, 200)))
            Dim dentro = lienzo.GetPixel(98, 98)
            Assert.True(dentro.R < 40 And dentro.G > 90 And dentro.B < 40, dentro.ToString())
            Assert.Equal(Color.White.ToArgb(), lienzo.GetPixel(101, 50).ToArgb())
            Assert.Equal(Color.White.ToArgb(), lienzo.GetPixel(50, 101).ToArgb())
        End Using
    End Sub
End Class
