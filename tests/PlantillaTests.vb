'Windows Forms under Mono crashes when test classes run side by side.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class PlantillaTests

    'Where the program writes the file: the user's Documents folder, the home folder under Mono.
    Private ReadOnly plantilla As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Plantilla.html")

    'Starts the program through its entry point, as mono does, and closes the window it opens.
    <Fact>
    Public Sub ArrancarAbreForm1()
        Dim abierto As Form = Nothing
        Dim alEsperar As EventHandler = Sub()
                                            If abierto Is Nothing AndAlso Application.OpenForms.Count > 0 Then
                                                abierto = Application.OpenForms(0)
                                                abierto.Close()
                                            End If
                                        End Sub
        AddHandler Application.Idle, alEsperar
        Try
            GetType(WindowsApplication1.Form1).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})
        Finally
            RemoveHandler Application.Idle, alEsperar
        End Try
        Assert.IsType(Of WindowsApplication1.Form1)(abierto)
        Assert.Equal("Generador Plantilla", abierto.Text)
    End Sub

    'Fills the form, presses "Generar Plantilla" twice and reads the file each click leaves.
    <Fact>
    Public Sub GenerarEscribePlantilla()
        IO.File.Delete(plantilla)
        Using form As New WindowsApplication1.Form1
            form.Show()
            Dim html As String = Generar(form, "Ana López", "Recepción", "910000001", "910000002", "ana@example.org", "Centro Norte", "Calle Mayor 1", "28001 Madrid")
            Assert.Contains("color: orange; margin-bottom: 10px;"">" & vbLf & "			Ana L&#243;pez" & vbLf, html)
            Assert.Contains("color: gray; margin-bottom: 10px;"">" & vbLf & "			Recepci&#243;n" & vbLf, html)
            Assert.Contains("<strong>Centro Norte</strong><br/>" & vbLf & "Calle Mayor 1<br/>" & vbLf & "28001 Madrid" & vbLf, html)
            Assert.Contains("T.: 910000001" & vbLf & "<br>F.: 910000002" & vbLf, html)
            Assert.Contains("e-mail: ana@example.org" & vbLf, html)
            Assert.Contains("(Calle Mayor 1 28001 Madrid), como Responsable", html)
            Assert.Contains("su dirección de correo electrónico", html)
            For Each imagen As String In {"logomini.jpg", "ellero.png"}
                Dim src As String = Text.RegularExpressions.Regex.Match(html, "src=""([^""]*" & imagen & ")""").Groups(1).Value
                Assert.Equal(IO.Path.GetFullPath(IO.Path.Combine("generadorFirma", imagen)), New Uri(src).LocalPath)
            Next

            html = Generar(form, "Luis Gil", "Monitor", "930000003", "", "luis@example.org", "Centro Sur", "Avenida 2", "08001 Barcelona")
            Assert.DoesNotContain("Ana L&#243;pez", html)
            Assert.Contains("T.: 930000003" & vbLf & "<br>F.: " & vbLf, html)
            Assert.Contains("(Avenida 2 08001 Barcelona), como Responsable", html)
        End Using
    End Sub

    'Types the values into the eight text boxes in the order of the form, clicks the button,
    'dismisses the message and returns the file as ISO-8859-1 text with its lines ended by vbLf.
    Private Function Generar(form As Form, ParamArray valores() As String) As String
        Dim cajas() As String = {"txt_nombre", "txt_puesto", "txt_telefono", "txt_fax", "txt_email", "txt_centro", "txt_direccion", "txt_ciudad"}
        For i As Integer = 0 To cajas.Length - 1
            form.Controls(cajas(i)).Text = valores(i)
        Next
        Using aviso As New Timer With {.Interval = 200}
            AddHandler aviso.Tick, Sub()
                                       For Each abierto As Form In Application.OpenForms
                                           If abierto IsNot form Then
                                               aviso.Stop()
                                               abierto.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            aviso.Start()
            CType(form.Controls("btn_generar"), Button).PerformClick()
        End Using
        Return String.Join(vbLf, IO.File.ReadAllLines(plantilla, Text.Encoding.GetEncoding(28591))) & vbLf
    End Function
End Class
