' A caller of the library: the receipt acknowledgements of the incoming entries, merged into the
' AcuseRecibo.docx template and written as one PDF to the path given on the command line.
Module Programa
    Function Main(ByVal args As String()) As Integer
        If args.Length <> 1 Then
            Console.Error.WriteLine("Uso: mono Ejemplo.exe salida.pdf")
            Return 2
        End If
        Using bd = bdBELTERIA.Utilidades.NuevaConexion()
            Dim acuses = bdBELTERIA.CombinacionCorrespondencia.Utilidades.ObtieneCCAcuseRecibo(bd.registroentrada.ToList())
            Dim plantilla = IO.File.ReadAllBytes(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AcuseRecibo.docx"))
            IO.File.WriteAllBytes(args(0), bdBELTERIA.CombinacionCorrespondencia.Utilidades.FusionaPlantillaENPDF(plantilla, acuses))
            Console.WriteLine(acuses.Count & " acuse(s) de recibo en " & args(0))
        End Using
        Return 0
    End Function
End Module
