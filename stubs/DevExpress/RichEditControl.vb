' Stand-in for DevExpress's RichEditControl (commercial). The mail merge is done for real on the
' .docx with the DocumentFormat.OpenXml package. PDF export and printing stand in for a renderer
' and a printer: they write a plain PDF that carries the document's text, page by section.
Imports System.IO
Imports System.Text.RegularExpressions
Imports DocumentFormat.OpenXml.Packaging
Imports W = DocumentFormat.OpenXml.Wordprocessing

Namespace DevExpress.XtraRichEdit
    Public Enum DocumentFormat
        OpenXml
    End Enum

    Public Class RichEditControl
        Implements IDisposable
        Private _Documento As Byte()

        ''' <summary>
        ''' Unlike the real control, format is not read here: the stream is always taken as a .docx.
        ''' </summary>
        Public Sub LoadDocument(ByVal stream As Stream, ByVal format As DocumentFormat)
            Dim copia As New MemoryStream()
            stream.CopyTo(copia)
            ' Opening it here makes anything that is not a .docx fail on load, as the control does.
            Using WordprocessingDocument.Open(New MemoryStream(copia.ToArray()), False)
            End Using
            _Documento = copia.ToArray()
        End Sub

        Public Function CreateMailMergeOptions() As API.Native.MailMergeOptions
            Return New API.Native.MailMergeOptions()
        End Function

        ''' <summary>
        ''' Writes the loaded document once per record of options.DataSource, each copy in its own
        ''' section, with every MERGEFIELD replaced by the record's property of the same name.
        ''' </summary>
        Public Sub MailMerge(ByVal options As API.Native.MailMergeOptions, ByVal targetStream As Stream, ByVal format As DocumentFormat)
            ' Unlike the real control, options.MergeMode and format are not read. Records are
            ' always separated by section breaks, and the output is always a .docx.
            Dim resultado As New MemoryStream()
            resultado.Write(_Documento, 0, _Documento.Length)
            Using doc As WordprocessingDocument = WordprocessingDocument.Open(resultado, True)
                Dim cuerpo As W.Body = doc.MainDocumentPart.Document.Body
                Dim seccion As W.SectionProperties = cuerpo.Elements(Of W.SectionProperties)().LastOrDefault()
                Dim plantilla = cuerpo.ChildElements.Where(Function(x) Not TypeOf x Is W.SectionProperties).ToList()
                cuerpo.RemoveAllChildren()
                Dim primero As Boolean = True
                For Each registro In CType(options.DataSource, IEnumerable)
                    If Not primero Then
                        cuerpo.AppendChild(New W.Paragraph(New W.ParagraphProperties(If(seccion IsNot Nothing, seccion.CloneNode(True), New W.SectionProperties()))))
                    End If
                    primero = False
                    For Each elemento In plantilla
                        Dim copia = elemento.CloneNode(True)
                        ' Simple fields: <w:fldSimple w:instr="MERGEFIELD Nombre">.
                        For Each campo In copia.Descendants(Of W.SimpleField)().ToList()
                            Dim valor = ValorCampo(campo.Instruction.Value, registro)
                            If valor Is Nothing Then Continue For
                            Dim formato = campo.Descendants(Of W.RunProperties)().FirstOrDefault()
                            campo.InsertBeforeSelf(NuevaEjecucion(formato, valor))
                            campo.Remove()
                        Next
                        ' Complex fields: runs from fldChar begin through instrText and separate to end.
                        Dim parrafos = copia.Descendants(Of W.Paragraph)().ToList()
                        If TypeOf copia Is W.Paragraph Then parrafos.Add(CType(copia, W.Paragraph))
                        For Each parrafo In parrafos
                            Dim ejecuciones = parrafo.Descendants(Of W.Run)().ToList()
                            Dim i As Integer = 0
                            While i < ejecuciones.Count
                                Dim marca = ejecuciones(i).GetFirstChild(Of W.FieldChar)()
                                If marca Is Nothing OrElse marca.FieldCharType.Value <> W.FieldCharValues.Begin Then
                                    i += 1
                                    Continue While
                                End If
                                Dim fin As Integer = i + 1
                                Dim instruccion As String = ""
                                While fin < ejecuciones.Count
                                    Dim m2 = ejecuciones(fin).GetFirstChild(Of W.FieldChar)()
                                    If m2 IsNot Nothing AndAlso m2.FieldCharType.Value = W.FieldCharValues.End Then Exit While
                                    instruccion &= String.Concat(ejecuciones(fin).Elements(Of W.FieldCode)().Select(Function(x) x.Text))
                                    fin += 1
                                End While
                                Dim valor = ValorCampo(instruccion, registro)
                                If valor IsNot Nothing AndAlso fin < ejecuciones.Count Then
                                    ejecuciones(i).InsertBeforeSelf(NuevaEjecucion(ejecuciones(i).RunProperties, valor))
                                    For j As Integer = i To fin
                                        ejecuciones(j).Remove()
                                    Next
                                End If
                                i = fin + 1
                            End While
                        Next
                        cuerpo.AppendChild(copia)
                    Next
                Next
                If seccion IsNot Nothing Then cuerpo.AppendChild(seccion)
                doc.MainDocumentPart.Document.Save()
            End Using
            resultado.WriteTo(targetStream)
        End Sub

        Private Shared Function ValorCampo(ByVal instruccion As String, ByVal registro As Object) As String
            Dim m As Match = Regex.Match(instruccion, "^\s*MERGEFIELD\s+""?([^""\s]+)", RegexOptions.IgnoreCase)
            If Not m.Success Then Return Nothing
            Dim propiedad = registro.GetType().GetProperty(m.Groups(1).Value, Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.IgnoreCase)
            If propiedad Is Nothing Then Return ""
            Return If(propiedad.GetValue(registro, Nothing), "").ToString()
        End Function

        Private Shared Function NuevaEjecucion(ByVal formato As W.RunProperties, ByVal texto As String) As W.Run
            Dim ejecucion As New W.Run()
            If formato IsNot Nothing Then ejecucion.AppendChild(formato.CloneNode(True))
            ejecucion.AppendChild(New W.Text(texto) With {.Space = Global.DocumentFormat.OpenXml.SpaceProcessingModeValues.Preserve})
            Return ejecucion
        End Function

        Public Sub ExportToPdf(ByVal stream As Stream)
            Dim latin1 As Text.Encoding = Text.Encoding.GetEncoding("iso-8859-1")
            Dim objetos As New List(Of String)
            ' The text of the document: one line per paragraph, one page per section.
            Dim paginas As New List(Of List(Of String)) From {New List(Of String)}
            Using doc As WordprocessingDocument = WordprocessingDocument.Open(New MemoryStream(_Documento), False)
                For Each parrafo In doc.MainDocumentPart.Document.Body.Descendants(Of W.Paragraph)()
                    paginas.Last().Add(String.Concat(parrafo.Descendants(Of W.Text)().Select(Function(x) x.Text)))
                    If parrafo.ParagraphProperties IsNot Nothing AndAlso parrafo.ParagraphProperties.SectionProperties IsNot Nothing Then
                        paginas.Add(New List(Of String))
                    End If
                Next
            End Using
            Dim kids As New List(Of String)
            objetos.Add("<< /Type /Catalog /Pages 2 0 R >>")
            objetos.Add(Nothing)
            objetos.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
            For Each pagina In paginas
                ' Unlike the real control, which lays text out, lines are neither wrapped nor
                ' flowed onto new pages. Starting at y=800 with 14-point leading, lines sit at y
                ' 800, 786 and so on, and they stay on the page up to the 58th, at y=2. Any later
                ' line of the section falls below the page's bottom edge, and long lines run past
                ' the right edge at 595.
                Dim contenido As New Text.StringBuilder("BT /F1 10 Tf 14 TL 50 800 Td" & vbLf)
                For Each linea In pagina
                    contenido.Append("(" & linea.Replace("\", "\\").Replace("(", "\(").Replace(")", "\)") & ") Tj T*" & vbLf)
                Next
                contenido.Append("ET")
                objetos.Add("<< /Length " & latin1.GetByteCount(contenido.ToString()) & " >>" & vbLf & "stream" & vbLf & contenido.ToString() & vbLf & "endstream")
                objetos.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 595 842] /Resources << /Font << /F1 3 0 R >> >> /Contents " & objetos.Count & " 0 R >>")
                kids.Add(objetos.Count & " 0 R")
            Next
            objetos(1) = "<< /Type /Pages /Kids [" & String.Join(" ", kids) & "] /Count " & kids.Count & " >>"
            Dim pdf As New Text.StringBuilder("%PDF-1.4" & vbLf)
            Dim posiciones As New List(Of Integer)
            For n As Integer = 0 To objetos.Count - 1
                posiciones.Add(latin1.GetByteCount(pdf.ToString()))
                pdf.Append((n + 1) & " 0 obj" & vbLf & objetos(n) & vbLf & "endobj" & vbLf)
            Next
            Dim xref As Integer = latin1.GetByteCount(pdf.ToString())
            pdf.Append("xref" & vbLf & "0 " & (objetos.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each p In posiciones
                pdf.Append(p.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            pdf.Append("trailer" & vbLf & "<< /Size " & (objetos.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            ' GetBytes turns characters that Latin-1 lacks into '?', whereas the real control
            ' keeps them by embedding fonts.
            Dim bytes = latin1.GetBytes(pdf.ToString())
            stream.Write(bytes, 0, bytes.Length)
        End Sub

        ''' <summary>
        ''' The printer stand-in: what would be printed goes, as PDF, into the folder that the
        ''' appSettings key CarpetaImpresion names (the temp folder when it is not set).
        ''' </summary>
        Public Sub Print()
            Dim carpeta As String = If(System.Configuration.ConfigurationManager.AppSettings("CarpetaImpresion"), Path.GetTempPath())
            Using fichero As New FileStream(Path.Combine(carpeta, "impresion_" & Guid.NewGuid().ToString("N") & ".pdf"), FileMode.CreateNew)
                ExportToPdf(fichero)
            End Using
        End Sub

        ''' <summary>There is no dialog to show: the document goes to the printer stand-in.</summary>
        Public Sub ShowPrintDialog()
            Print()
        End Sub

        ''' <summary>The control holds no handles here; disposing releases the loaded document.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            _Documento = Nothing
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.API.Native
    Public Enum MergeMode
        NewSection
    End Enum

    Public Class MailMergeOptions
        Public Property DataSource As Object
        Public Property MergeMode As MergeMode
    End Class
End Namespace
