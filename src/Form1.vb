''' <summary>
''' Builds an HTML e-mail signature from the form's text boxes and writes it to Plantilla.html in
''' the user's Documents folder, replacing any earlier copy. Each click of the generate button
''' creates a Scripting.FileSystemObject through late binding, opens a text stream and writes the
''' page line by line in document order: the header images, the name and job title, the contact
''' table, and two fixed closing paragraphs. The class-level fields hold the COM object and the open
''' stream between those calls, and the quote field supplies the double quote that wraps each
''' attribute value.
''' </summary>
Public Class Form1
    ''' <summary>
    ''' Declared without a type, so it is an Object, and its members are resolved at run time.
    ''' </summary>
    Dim fso
    ''' <summary>
    ''' Holds the stream from CreateTextFile for the whole click; it is reassigned on each click and
    ''' stays open until close is called at the end.
    ''' </summary>
    Dim archivo
    ''' <summary>
    ''' Chr(34) is the double quote character, so "width=" + quote + "100%" + quote writes
    ''' width="100%".
    ''' </summary>
    Dim quote As String = Chr(34) ' Valor Constante ""
    ''' <summary>
    ''' The steps run in a fixed order: create the file, write every line, show the path, then close
    ''' the stream.
    ''' </summary>
    Private Sub btn_generar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_generar.Click
        ' The user's Documents folder, where a user without administrator rights may write,
        ' unlike the drive root.
        Dim ruta As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "Plantilla.html")
        ' Needs the Windows Scripting Runtime, because the object is created from its COM ProgID.
        fso = CreateObject("Scripting.FileSystemObject")
        ' The True argument overwrites an existing file. The unicode argument is omitted, so the
        ' text is written in the system ANSI code page.
        archivo = fso.CreateTextFile(ruta, True)

        archivo.writeline("<!DOCTYPE HTML PUBLIC " + quote + "-//W3C//DTD HTML 4.01 Transitional//EN" + quote + ">")
        archivo.writeline("<html>")
        archivo.writeline("	<head>")
        archivo.writeline("			<meta http-equiv=" + quote + "content-type" + quote + " content=" + quote + "text/html; charset=ISO-8859-1" + quote + ">")
        archivo.writeline("			<title></title> ")

        archivo.writeline("	</head>")

        archivo.writeline("	<body>")

        ' Opens a span that wraps the whole signature. It is closed only after the footer
        ' paragraphs.
        archivo.writeline("	<span class=" + quote + "mail" + quote + "> ")

        archivo.writeline("	<div id=" + quote + "cabecera" + quote + "> ")

        ' The table's attributes are split over several writeline calls, and only the last of them
        ' closes the tag with >.
        archivo.writeline("	<table border=" + quote + "0" + quote)
        archivo.writeline("	cellpadding=" + quote + "2" + quote)
        archivo.writeline("	cellspacing=" + quote + "2" + quote)
        archivo.writeline("	width=" + quote + "100%" + quote + ">")

        archivo.writeline("<tr>")
        archivo.writeline("<td>")
        ' The images are in the generadorFirma folder of the folder the program runs from, given
        ' as absolute file URLs so that they resolve wherever the signature is used.
        archivo.writeline("	<img alt=" + quote + "logo" + quote)
        archivo.writeline("		src=" + quote + New Uri(IO.Path.GetFullPath(IO.Path.Combine("generadorFirma", "logomini.jpg"))).AbsoluteUri + quote)
        archivo.writeline("		height=" + quote + "37" + quote)
        archivo.writeline("		width=" + quote + "141" + quote + "/>")
        archivo.writeline("</td>")
        archivo.writeline("<td>")
        archivo.writeline("	<img alt=" + quote + "calidad" + quote)
        archivo.writeline("		src=" + quote + New Uri(IO.Path.GetFullPath(IO.Path.Combine("generadorFirma", "ellero.png"))).AbsoluteUri + quote)
        ' Right alignment pushes the second image to the far edge of its cell.
        archivo.writeline("		align=" + quote + "right" + quote)
        archivo.writeline("		height=" + quote + "47" + quote)
        archivo.writeline("		width=" + quote + "108" + quote + "/>")
        archivo.writeline("</td> </tr> </table>")

        archivo.writeline("		</div> ")

        ' The greeting block has its own margins, which set it apart from the name and title
        ' below.
        archivo.writeline("		<div id=" + quote + "mensaje" + quote + " style=" + quote + "font-family: Arial; color: black; font-size: 10pt; margin: 50px 20px 50px 30px; " + quote + ">")
        archivo.writeline("			Estimad@")
        archivo.writeline("		</div>")
        archivo.writeline("		<div")
        archivo.writeline("			class=" + quote + "nombre" + quote)
        archivo.writeline("			style=" + quote + "font-size: 10pt; font-family: Arial; color: orange; margin-bottom: 10px;" + quote + ">")
        ' The text is HTML-encoded, so that &, < and > show as typed. An empty field still writes
        ' its div, which leaves an empty styled line.
        archivo.writeline("			" & Net.WebUtility.HtmlEncode(txt_nombre.Text))
        archivo.writeline("		</div>")
        archivo.writeline("		<div")
        archivo.writeline("			class=" + quote + "puesto" + quote)
        archivo.writeline("			style=" + quote + "font-size: 8.5pt; font-family: Arial; color: gray; margin-bottom: 10px;" + quote + ">")
        archivo.writeline("			" & Net.WebUtility.HtmlEncode(txt_puesto.Text))
        archivo.writeline("		</div>")

        archivo.writeline("<hr size=" + quote + "2" + quote + "width=" + quote + "100%" + quote + "/>")

        archivo.writeline("<table border=" + quote + "0" + quote)
        archivo.writeline("cellpadding=" + quote + "2" + quote)
        archivo.writeline("cellspacing=" + quote + "2" + quote)
        archivo.writeline("width=" + quote + "100%" + quote)
        archivo.writeline("style=" + quote + "font-size:8.5pt; font-family: Arial; color: gray;" + quote + ">")
        archivo.writeline("<tbody>")
        archivo.writeline("<tr>")
        archivo.writeline("<td valign=" + quote + "top" + quote + ">")
        ' Centre, address and city share one cell and are separated by br tags. Only the centre
        ' name is bold.
        archivo.writeline("<strong>" & Net.WebUtility.HtmlEncode(txt_centro.Text) & "</strong><br/>")
        archivo.writeline(Net.WebUtility.HtmlEncode(txt_direccion.Text) + "<br/>")
        archivo.writeline(Net.WebUtility.HtmlEncode(txt_ciudad.Text))
        archivo.writeline("</td>")
        archivo.writeline("<td valign=" + quote + "top" + quote + ">")
        ' The T.: and F.: labels are written even when the phone or fax box is empty.
        archivo.writeline("T.: " & Net.WebUtility.HtmlEncode(txt_telefono.Text))
        archivo.writeline("<br>F.: " & Net.WebUtility.HtmlEncode(txt_fax.Text))
        archivo.writeline("</td>")
        archivo.writeline("<td valign=" + quote + "top" + quote + ">")
        archivo.writeline("e-mail: " & Net.WebUtility.HtmlEncode(txt_email.Text))
        ' The web link is a fixed address and does not come from any form field.
        archivo.writeline("<br>web :<a href=" + quote + "http://www.gimnasio-ejemplo.example" + quote + ">")
        archivo.writeline("www.gimnasio-ejemplo.example</a>")
        archivo.writeline("</td>")
        archivo.writeline("</tr>")
        archivo.writeline("</tbody>")
        archivo.writeline("</table>")

        archivo.writeline("<p style=" + quote + "margin-bottom: 0cm; font-size: 8pt; color: grey; font-family: Arial;" + quote + ">")
        ' Address and city are encoded again here and joined by one space, so they appear both in
        ' the contact table and in this legal notice.
        archivo.writeline("<strong>MELNEREL S.L.</strong>(" & Net.WebUtility.HtmlEncode(txt_direccion.Text) & " " & Net.WebUtility.HtmlEncode(txt_ciudad.Text) & "), como Responsable del fichero, le informa que su dirección de correo electrónico, así como el resto de los datos de carácter personal que nos facilite, serán objeto de tratamiento automatizado en nuestros ficheros, con la finalidad de gestionar la agenda de contactos de nuestra empresa. Vd. podrá en cualquier momento ejercer sus derechos fundamentales en los términos establecidos en la Ley Orgánica de Protección de Datos de Carácter Personal (LOPD. 15/1999), También le notificamos que la información incluida en este e-mail es Confidencial, siendo para uso exclusivo del destinatario arriba mencionado. Si usted lee este mensaje y no es el destinatario indicado, le informamos que está totalmente prohibida cualquier utilización, divulgación, distribución y/o reproducción de esta comunicación sin autorización expresa en virtud de la legislación vigente.  Si ha recibido este mensaje por error, le rogamos nos lo notifique inmediatamente por esta misma vía y proceda a su eliminación. ")
        archivo.writeline("</p>")

        archivo.writeline("<p style=" + quote + "font-size: 8.5pt; font-family: Arial; color: green; " + quote + "align=" + quote + "center" + quote + "> ")
        archivo.writeline("El consumo de papel es perjudicial para el medio ambiente. Por favor téngalo en cuenta antes de imprimir este mensaje. ")
        archivo.writeline("</p>")

        ' Closes the span that was opened before the header.
        archivo.writeline("</span>")

        archivo.writeline("</body>")
        archivo.writeline("</html>")
        ' MsgBox is modal, so the stream stays open until the user dismisses the box.
        MsgBox(" FICHERO CREADO " & ruta)
        ' Closing writes out what is left in the stream and releases the file.
        archivo.close()

    End Sub
End Class
