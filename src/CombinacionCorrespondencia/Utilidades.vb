' Builds lists of flat records for mail merge and then merges them into OpenXml templates to print
' them or export them to PDF. Each ObtieneCC function maps its input list to one record per item,
' in input order. It can show a DevExpress splash screen with an "n de total" counter, and its
' Finally block closes that splash. FusionaPlantillaConDatos does the merge into a memory stream,
' and the print and PDF routines reload that stream into a fresh RichEditControl. Every routine
' catches any exception and throws a new Exception with the same message and the original as the
' inner exception.
Imports tsl5.Extensiones

Namespace CombinacionCorrespondencia
Public Class Utilidades
    ''' <summary>
    ''' Builds one acknowledgement record per entry register row, using the entry's first sender and
    ''' a SHA256 hash of that entry's stored PDF. Each row must have at least one remitente, and its
    ''' PDF must exist on disk. One failing row throws and discards the whole list. An empty input
    ''' returns an empty list, but the configuration row and the server time are still read first.
    ''' </summary>
    Public Shared Function ObtieneCCAcuseRecibo(ByVal regs As List(Of bdBELTERIA.registroentrada), Optional ByVal MostrarProgreso As Boolean = False) As List(Of CombinacionCorrespondenciaAcuseRecibo)
        Try
            If MostrarProgreso Then
                ' The splash is opened before any work, so the Finally block below must close it
                ' on success and on failure alike.
                DevExpress.Xpf.Core.DXSplashScreen.Show(Of tsWPF.SplashScreenJalberen)(System.Windows.WindowStartupLocation.CenterScreen)
            End If
            Dim ListaCombinacionCorrespondencia As New List(Of CombinacionCorrespondenciaAcuseRecibo)
            Dim Rec As CombinacionCorrespondenciaAcuseRecibo
            Dim Contador As Integer = 0
            ' The total is taken once and used only for the progress text.
            Dim TotalRegLista As Integer = regs.Count()

            ' The context is disposed when the loop ends. Any lazy navigation loads through it
            ' (remitentes, entidades) must therefore happen inside this block.
            Using bd As gestioncacoaEntities = bdBELTERIA.Utilidades.NuevaConexion()

                ' The configured data root is concatenated with no separator added, so it must end
                ' in a backslash. First throws if the CONF.RUTADATOS row is missing. For example,
                ' a root of "D:\datos\" and id 42 give "D:\datos\REGISTRO\ENTRADA\42.PDF".
                Dim RutaDatos As String = bd.enumeraciones.First(Function(x) x.Codigo = "CONF.RUTADATOS").ValorAlfabeticoLargo.ToString()
                ' The long Spanish date is taken once from the database server clock, so every
                ' record in one batch shows the same date.
                Dim FecCa As String = tsl5.Utilidades.FechaEnCastellano(bdBELTERIA.Utilidades.AhoraMysql(bd), tsl5.FormatoFechasEnum.FechasLargas)

                For Each Reg In regs
                    Contador = Contador + 1
                    ' For the third row of ten, the splash shows "Preparando informe (3 de 10
                    ' registros)".
                    If MostrarProgreso Then DevExpress.Xpf.Core.DXSplashScreen.SetState("Preparando informe (" & Contador.ToString & " de " & TotalRegLista.ToString & " registros)")

                    Rec = New CombinacionCorrespondenciaAcuseRecibo()
                    With Rec
                        .IdAcuseRecibo = Reg.idRegistroEntrada
                        .Fecha = FecCa
                        ' Each of these lines calls First again on the same collection, so all the
                        ' sender fields come from the same first remitente.
                        .DNI = Reg.remitentesregistroentrada.First.entidades.CIF
                        .RazonSocial = Reg.remitentesregistroentrada.First.entidades.RazonSocial
                        .Asunto = Reg.Contenido
                        .Telefono = Reg.remitentesregistroentrada.First.Telefono
                        .Email = Reg.remitentesregistroentrada.First.Email
                        ' The whole PDF is read into memory to hash it. A missing file throws and
                        ' aborts the batch.
                        .Hash = tsl5.crypt.SHA256(System.IO.File.ReadAllBytes(RutaDatos & "REGISTRO\ENTRADA\" & Reg.idRegistroEntrada.ToString & ".PDF"))
                    End With

                    ListaCombinacionCorrespondencia.Add(Rec)

                Next
            End Using

            Return ListaCombinacionCorrespondencia
        Catch ex As Exception
            ' Wrapping keeps the message for callers and keeps the original stack trace in the
            ' inner exception.
            Throw New Exception(ex.Message, ex)
        Finally
            ' IsActive is checked because the failure may have happened before the splash opened,
            ' or another step may already have closed it.
            If MostrarProgreso Then
                If DevExpress.Xpf.Core.DXSplashScreen.IsActive Then
                    DevExpress.Xpf.Core.DXSplashScreen.Close()
                End If
            End If
        End Try

    End Function

    ''' <summary>
    ''' Builds download acknowledgement records for exit register rows that were downloaded through
    ''' a web access. The downloader's identity comes from accesosweb and its X509 certificate, and
    ''' contact data comes from the recipient whose CIF equals the downloader's document number.
    ''' Each row needs a non-null accesosweb, a certificate blob that X509Certificate2 can parse,
    ''' and a FechaDescarga value.
    ''' </summary>
    Public Shared Function ObtieneCCAcuseReciboDescarga(ByVal regs As List(Of bdBELTERIA.registrosalida), Optional ByVal MostrarProgreso As Boolean = False) As List(Of CombinacionCorrespondenciaAcuseReciboDescarga)
        Try
            If MostrarProgreso Then
                DevExpress.Xpf.Core.DXSplashScreen.Show(Of tsWPF.SplashScreenJalberen)(System.Windows.WindowStartupLocation.CenterScreen)
            End If
            Dim ListaCombinacionCorrespondencia As New List(Of CombinacionCorrespondenciaAcuseReciboDescarga)
            Dim Rec As CombinacionCorrespondenciaAcuseReciboDescarga
            Dim Contador As Integer = 0
            Dim TotalRegLista As Integer = regs.Count()

            Using bd As gestioncacoaEntities = bdBELTERIA.Utilidades.NuevaConexion()

                Dim RutaDatos As String = bd.enumeraciones.First(Function(x) x.Codigo = "CONF.RUTADATOS").ValorAlfabeticoLargo.ToString()
                Dim FecCa As String = tsl5.Utilidades.FechaEnCastellano(bdBELTERIA.Utilidades.AhoraMysql(bd), tsl5.FormatoFechasEnum.FechasLargas)

                For Each Reg In regs
                    ' The certificate is parsed from the stored bytes before anything else in the
                    ' row. Bad certificate data throws and ends the whole batch.
                    Dim certificado As New System.Security.Cryptography.X509Certificates.X509Certificate2(Reg.accesosweb.Certificado)
                    Contador = Contador + 1
                    If MostrarProgreso Then DevExpress.Xpf.Core.DXSplashScreen.SetState("Preparando informe (" & Contador.ToString & " de " & TotalRegLista.ToString & " registros)")

                    ' The recipient is matched on CIF rather than taken first, so that the contact
                    ' data belongs to the person who downloaded. If no recipient matches, this is
                    ' Nothing and the phone and email below become empty strings.
                    Dim Destinatario As destinatariosregistrosalida = Reg.destinatariosregistrosalida.FirstOrDefault(Function(x) x.entidades.CIF = Reg.accesosweb.DocumentoIdentidad)

                    Rec = New CombinacionCorrespondenciaAcuseReciboDescarga()
                    With Rec
                        .NumeroRegistro = Reg.NumeroRegistro
                        ' Reading .Value on an empty FechaDescarga throws, so only downloaded rows
                        ' may be passed in.
                        .Fecha = Reg.FechaDescarga.Value.ToString("dd/MM/yyyy HH:mm")
                        .DNI = Reg.accesosweb.DocumentoIdentidad
                        .RazonSocial = Reg.accesosweb.RazonSocial
                        .Asunto = Reg.Contenido
                        .Telefono = If(Destinatario IsNot Nothing, Destinatario.entidades.Telefono1, "")
                        .Email = If(Destinatario IsNot Nothing, Destinatario.entidades.Email, "")

                        ' The existence of this local directory on the running machine decides the
                        ' hash: when it is absent the real file is hashed, and when it is present
                        ' fixed text is written instead and no file is read.
                        If Not System.IO.Directory.Exists("c:\jalberen.tfs") Then
                            ' The organ folder is the text after the last underscore in the part
                            ' before the first hyphen. For example, "S_ORG-15" gives "ORG", so the
                            ' file read is RutaDatos & "registro\salida\ORG\S_ORG-15_R.pdf". A
                            ' number with no underscore uses its whole first segment.
                            Dim Organo As String = Reg.NumeroRegistro.Split("-")(0).Split("_").Last()
                            Dim rutaSalida As String = RutaDatos & "registro\salida\" & Organo & "\" & Reg.NumeroRegistro & "_R.pdf"
                            .Hash = tsl5.crypt.SHA256(System.IO.File.ReadAllBytes(rutaSalida))
                        Else
                            .Hash = " ** realizado desde jalberen **"
                        End If

                        ' Thumbprint is the certificate's hex SHA-1 fingerprint, and Subject is
                        ' its distinguished name as text.
                        .HuellaDigital = certificado.Thumbprint
                        .Sujeto = certificado.Subject
                        .Organo = Reg.Organo
                    End With

                    ListaCombinacionCorrespondencia.Add(Rec)

                Next
            End Using

            Return ListaCombinacionCorrespondencia
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            If MostrarProgreso Then
                If DevExpress.Xpf.Core.DXSplashScreen.IsActive Then
                    DevExpress.Xpf.Core.DXSplashScreen.Close()
                End If
            End If
        End Try

    End Function

    ''' <summary>
    ''' Builds non-download receipts for exit register rows, one per row. Unlike the download
    ''' receipt, it lists all recipients joined with " - " instead of matching one. Each row must
    ''' have a non-null correos entity, because the first email's send date is read from it.
    ''' </summary>
    Public Shared Function ObtieneCCJustificanteNoDescarga(ByVal regs As List(Of bdBELTERIA.registrosalida), Optional ByVal MostrarProgreso As Boolean = False) As List(Of CombinacionCorrespondenciaJustificanteNoDescarga)
        Try
            If MostrarProgreso Then
                DevExpress.Xpf.Core.DXSplashScreen.Show(Of tsWPF.SplashScreenJalberen)(System.Windows.WindowStartupLocation.CenterScreen)
            End If
            Dim ListaCombinacionCorrespondencia As New List(Of CombinacionCorrespondenciaJustificanteNoDescarga)
            Dim Rec As CombinacionCorrespondenciaJustificanteNoDescarga
            Dim Contador As Integer = 0
            Dim TotalRegLista As Integer = regs.Count()

            Using bd As gestioncacoaEntities = bdBELTERIA.Utilidades.NuevaConexion()


                Dim FecCa As String = tsl5.Utilidades.FechaEnCastellano(bdBELTERIA.Utilidades.AhoraMysql(bd), tsl5.FormatoFechasEnum.FechasLargas)

                For Each Reg In regs
                    Contador = Contador + 1
                    If MostrarProgreso Then DevExpress.Xpf.Core.DXSplashScreen.SetState("Preparando informe (" & Contador.ToString & " de " & TotalRegLista.ToString & " registros)")

                    Rec = New CombinacionCorrespondenciaJustificanteNoDescarga()
                    With Rec
                        .NumeroRegistro = Reg.NumeroRegistro
                        ' The date here is the local machine clock at build time, not the database
                        ' time.
                        .Fecha = Now.ToString("dd/MM/yyyy HH:mm")
                        ' The recipient CIFs are joined in collection order, so two recipients
                        ' give "A1 - B2" and none give an empty string.
                        .DNI = String.Join(" - ", Reg.destinatariosregistrosalida.Select(Function(x) x.entidades.CIF).ToList())
                        .RazonSocial = Reg.Destinatarios
                        .Asunto = Reg.Contenido
                        ' Only numbers that pass the Spanish phone validation are kept, so a
                        ' recipient with an invalid or empty phone is silently left out rather
                        ' than shown blank.
                        .Telefono = String.Join(" - ", Reg.destinatariosregistrosalida.ToList().Where(Function(x) x.entidades.Telefono1.EsNumeroTelefonoEspañolValido()).Select(Function(x) x.entidades.Telefono1).ToList())
                        ' Emails are filtered the same way, keeping only those that pass the email
                        ' validation.
                        .Email = String.Join(" - ", Reg.destinatariosregistrosalida.ToList().Where(Function(x) x.entidades.Email.EsEmailValido()).Select(Function(x) x.entidades.Email).ToList())
                        .Organo = Reg.Organo
                        .idEmailNoDescarga = Reg.idCorreoAvisoNoDescarga.ToString()
                        .idPrimerEmail = Reg.idCorreo.ToString()
                        ' If the first email has no send date, the field is an empty string;
                        ' otherwise it uses the same dd/MM/yyyy HH:mm format as Fecha.
                        .FechaEnvioPrimerEmail = If(Reg.correos.FechaEnvio IsNot Nothing, Reg.correos.FechaEnvio.Value.ToString("dd/MM/yyyy HH:mm"), "")
                    End With

                    ListaCombinacionCorrespondencia.Add(Rec)

                Next
            End Using

            Return ListaCombinacionCorrespondencia
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            If MostrarProgreso Then
                If DevExpress.Xpf.Core.DXSplashScreen.IsActive Then
                    DevExpress.Xpf.Core.DXSplashScreen.Close()
                End If
            End If
        End Try

    End Function

    ''' <summary>
    ''' Copies each production cost simulation, one to one, into a merge record. The simulation
    ''' values go in unchanged, with no calculation or database read. The rcf fields come in three
    ''' groups (percentage, gross and accumulated gross) for the five phases from the preliminary
    ''' study to settlement.
    ''' </summary>
    Public Shared Function ObtieneCCCalculoCostes(ByVal ListaSimulaciones As List(Of CostesProduccionClass), Optional ByVal MostrarProgreso As Boolean = False) As List(Of CombinacionCorrespondenciaCostesProduccion)
        Try
            If MostrarProgreso Then
                DevExpress.Xpf.Core.DXSplashScreen.Show(Of tsWPF.SplashScreenJalberen)(System.Windows.WindowStartupLocation.CenterScreen)
            End If

            Dim ListaCombinacionCorrespondencia As New List(Of CombinacionCorrespondenciaCostesProduccion)
            Dim Rec As CombinacionCorrespondenciaCostesProduccion
            Dim Contador As Integer = 0
            Dim TotalRegLista As Integer = ListaSimulaciones.Count()

            Dim bd As gestioncacoaEntities = bdBELTERIA.Utilidades.NuevaConexion()

            For Each Sim In ListaSimulaciones
                Contador = Contador + 1
                If MostrarProgreso Then DevExpress.Xpf.Core.DXSplashScreen.SetState("Preparando informe (" & Contador.ToString & " de " & TotalRegLista.ToString & " registros)")
                Rec = New CombinacionCorrespondenciaCostesProduccion()

                With Rec
                    .Descripcion = Sim.DescripcionSimulacion
                    .CosteHPProduccion = Sim.CHHTrabajadorProduccion
                    .CostesIndirectos = Sim.CHHTrabajadorCostesIndirectos
                    .CostesVariables = Sim.CHHTrabajadorCostesVariables
                    .CostesHP = Sim.CHHTrabajadorCostesHP
                    .HorasTotProdEstudio = Sim.cpeTiempoTotalProduccionEstudio
                    .HorasProdProy = Sim.CTTotalValorHomogeneizado
                    .rcfPrcEstPrevio = Sim.CEHCostesEstPrevio
                    .rcfPrcProyBasico = Sim.CEHCostesPBasico
                    .rcfPrcProEjecucion = Sim.CEHCostesPEjecucion
                    .rcfPrcDirObras = Sim.CEHCostesDireccion
                    .rcfPrcLiquidacion = Sim.CEHCostesLiquidacion
                    .rcfBrutoEstPrevio = Sim.CEHCosteBrutoEstPrevio
                    .rcfBrutoProyBasico = Sim.CEHCosteBrutoPBasico
                    .rcfBrutoProEjecucion = Sim.CEHCosteBrutoPEjecucion
                    .rcfBrutoDirObras = Sim.CEHCosteBrutoDireccion
                    .rcfBrutoLiquidacion = Sim.CEHCosteBrutoLiquidacion
                    .rcfBrutoAcEstPrevio = Sim.CEHBrutoAcumuladoEstPrevio
                    .rcfBrutoAcProyBasico = Sim.CEHBrutoAcumuladoPBasico
                    .rcfBrutoAcProEjecucion = Sim.CEHBrutoAcumuladoPEjecucion
                    .rcfBrutoAcDirObras = Sim.CEHBrutoAcumuladoDireccion
                    .rcfBrutoAcLiquidacion = Sim.CEHBrutoAcumuladoLiquidacion
                    .CosteProdEncargo = Sim.CEHTotalCosteBruto
                    .BeneficioEncargo = Sim.CEHBeneficioEncargo
                    .PrecioTotalEncargo = Sim.CEHCosteNetoEncargo
                End With

                ListaCombinacionCorrespondencia.Add(Rec)
            Next

            Return ListaCombinacionCorrespondencia
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            If MostrarProgreso Then
                If DevExpress.Xpf.Core.DXSplashScreen.IsActive Then
                    DevExpress.Xpf.Core.DXSplashScreen.Close()
                End If
            End If
        End Try

    End Function

    ' combinación de correspondencia para CCPP Simplificado
    Public Shared Function ObtieneCCCalculoCostesSimplificado(ByVal ListaSimulaciones As List(Of CostesProduccionSimplificados), Optional ByVal MostrarProgreso As Boolean = False) As List(Of CombinacionCorrespondenciaCostesProduccionSimplificado)
        ' Maps each simplified cost simulation to a merge record by copying its architect hourly
        ' costs and its totals for hours, cost, price, project, direction, base, overheads and
        ' industrial profit.
        Try
            If MostrarProgreso Then
                DevExpress.Xpf.Core.DXSplashScreen.Show(Of tsWPF.SplashScreenJalberen)(System.Windows.WindowStartupLocation.CenterScreen)
            End If

            Dim ListaCombinacionCorrespondencia As New List(Of CombinacionCorrespondenciaCostesProduccionSimplificado)
            Dim Rec As CombinacionCorrespondenciaCostesProduccionSimplificado
            Dim Contador As Integer = 0
            Dim TotalRegLista As Integer = ListaSimulaciones.Count()

            Dim bd As gestioncacoaEntities = bdBELTERIA.Utilidades.NuevaConexion()

            For Each Sim In ListaSimulaciones
                Contador = Contador + 1
                If MostrarProgreso Then DevExpress.Xpf.Core.DXSplashScreen.SetState("Preparando informe (" & Contador.ToString & " de " & TotalRegLista.ToString & " registros)")
                Rec = New CombinacionCorrespondenciaCostesProduccionSimplificado()

                With Rec
                    .Descripcion = Sim.DescripcionSimulacion
                    .CosteHPProduccion = Sim.CHHArquitectoProduccion
                    .CostesIndirectos = Sim.CHHArquitectoCostesIndirectos
                    .CostesVariables = Sim.CHHArquitectoCostesVariables
                    .CostesHP = Sim.CHHArquitectoCostesHP
                    .HorasTotales = Sim.CEHorasTotales
                    .CosteTotal = Sim.CECosteTotal
                    .PrecioEncargo = Sim.CEPrecioEncargo
                    .Proyecyo = Sim.CEProyecto
                    .Direccion = Sim.CEDireccion
                    .BaseLicArqSuperior = Sim.CEBaseLic
                    .BeneficioIndustrial = Sim.CEBeneficioIndustrial
                    .GastosGenerales = Sim.CEGastosGenerales
                    .TotalEncargo = Sim.CETotalEncargo
                End With

                ListaCombinacionCorrespondencia.Add(Rec)
            Next

            Return ListaCombinacionCorrespondencia
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            If MostrarProgreso Then
                If DevExpress.Xpf.Core.DXSplashScreen.IsActive Then
                    DevExpress.Xpf.Core.DXSplashScreen.Close()
                End If
            End If
        End Try

    End Function


    ''' <summary>
    ''' Maps each URBAND simulation to a merge record. Most fields are copied as they are, the
    ''' worker list is assigned to the record, and the worker total is derived here.
    ''' HorasTotProdEstudio and TiempoTotProdEstudio are both filled from
    ''' cpeTiempoTotalProduccionEstudio.
    ''' </summary>
    Public Shared Function ObtieneCCURBAND(ByVal ListaSimulaciones As List(Of HerramientaUrband), Optional ByVal MostrarProgreso As Boolean = False) As List(Of CombinacionCorrespondenciaURBAND)
        Try
            If MostrarProgreso Then
                DevExpress.Xpf.Core.DXSplashScreen.Show(Of tsWPF.SplashScreenJalberen)(System.Windows.WindowStartupLocation.CenterScreen)
            End If

            Dim ListaCombinacionCorrespondencia As New List(Of CombinacionCorrespondenciaURBAND)
            Dim Rec As CombinacionCorrespondenciaURBAND
            Dim Contador As Integer = 0
            Dim TotalRegLista As Integer = ListaSimulaciones.Count()

            Dim bd As gestioncacoaEntities = bdBELTERIA.Utilidades.NuevaConexion()

            For Each Sim In ListaSimulaciones
                Contador = Contador + 1
                If MostrarProgreso Then DevExpress.Xpf.Core.DXSplashScreen.SetState("Preparando informe (" & Contador.ToString & " de " & TotalRegLista.ToString & " registros)")
                Rec = New CombinacionCorrespondenciaURBAND()

                With Rec
                    .Descripcion = Sim.DescripcionSimulacion
                    .CosteHPProduccion = Sim.CHHTrabajadorProduccion
                    .CostesIndirectos = Sim.CHHTrabajadorCostesIndirectos
                    .CostesVariables = Sim.CHHTrabajadorCostesVariables
                    .CostesHP = Sim.CHHTrabajadorCostesHP
                    .HorasTotProdEstudio = Sim.cpeTiempoTotalProduccionEstudio
                    .CosteProdEncargo = Sim.CEHTotalCosteBruto
                    .BeneficioEncargo = Sim.CEHBeneficioEncargo
                    .PrecioTotalEncargo = Sim.CEHCosteNetoEncargo
                    .listaTrabajadores = Sim.listaTrabajadores
                    .TRTDIAS = Sim.TRTDias
                    .TRTMeses = Sim.TRTMeses
                    ' The worker total is built as text, using "0" when the list is Nothing. For
                    ' example, entries of 2 and 3 workers give "5", and an empty list gives "0".
                    .TotalTrabajadores = If(Sim.listaTrabajadores Is Nothing, "0", Sim.listaTrabajadores.Sum(Function(x) x.NumTrabajadores).ToString())
                    .CosteTrabajadores = Sim.cpeCosteTrabajadoresEstudio
                    .TiempoTotProdEstudio = Sim.cpeTiempoTotalProduccionEstudio
                    .HorasProyecto = Sim.ValorTotHomoHP
                End With

                ListaCombinacionCorrespondencia.Add(Rec)
            Next

            Return ListaCombinacionCorrespondencia
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            If MostrarProgreso Then
                If DevExpress.Xpf.Core.DXSplashScreen.IsActive Then
                    DevExpress.Xpf.Core.DXSplashScreen.Close()
                End If
            End If
        End Try

    End Function

    ''' <summary>
    ''' Maps each simplified URBAND simulation to a merge record by copying its hourly costs, total
    ''' hours, gross cost, overheads, industrial profit and final price.
    ''' </summary>
    Public Shared Function ObtieneCCURBANDSimp(ByVal ListaSimulaciones As List(Of HerramientaUrbandSimplificados), Optional ByVal MostrarProgreso As Boolean = False) As List(Of CombinacionCorrespondenciaURBANDSimp)
        Try
            If MostrarProgreso Then
                DevExpress.Xpf.Core.DXSplashScreen.Show(Of tsWPF.SplashScreenJalberen)(System.Windows.WindowStartupLocation.CenterScreen)
            End If

            Dim ListaCombinacionCorrespondencia As New List(Of CombinacionCorrespondenciaURBANDSimp)
            Dim Rec As CombinacionCorrespondenciaURBANDSimp
            Dim Contador As Integer = 0
            Dim TotalRegLista As Integer = ListaSimulaciones.Count()

            Dim bd As gestioncacoaEntities = bdBELTERIA.Utilidades.NuevaConexion()

            For Each Sim In ListaSimulaciones
                Contador = Contador + 1
                If MostrarProgreso Then DevExpress.Xpf.Core.DXSplashScreen.SetState("Preparando informe (" & Contador.ToString & " de " & TotalRegLista.ToString & " registros)")
                Rec = New CombinacionCorrespondenciaURBANDSimp()

                With Rec
                    .Descripcion = Sim.DescripcionSimulacion
                    .CosteHPProduccion = Sim.CHHTrabajadorProduccion
                    .CostesIndirectos = Sim.CHHTrabajadorCostesIndirectos
                    .CostesVariables = Sim.CHHTrabajadorCostesVariables
                    .CostesHP = Sim.CHHTrabajadorCostesHP
                    .HorasProyecto = Sim.CHHTotalHoras
                    .CosteBruto = Sim.CHHTrabajadorCosteBruto
                    .GastosGenerales = Sim.CEHGastosGenerales
                    .BeneficioIndustrial = Sim.CEHBeneficioIndustrial
                    .PrecioTotalEncargo = Sim.CEHCosteNetoEncargo
                End With

                ListaCombinacionCorrespondencia.Add(Rec)
            Next

            Return ListaCombinacionCorrespondencia
        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            If MostrarProgreso Then
                If DevExpress.Xpf.Core.DXSplashScreen.IsActive Then
                    DevExpress.Xpf.Core.DXSplashScreen.Close()
                End If
            End If
        End Try

    End Function

    ''' <summary>
    ''' Runs a DevExpress mail merge of Datos into an OpenXml template given as bytes, and returns
    ''' the merged document as a new MemoryStream. The print and PDF routines below rewind this
    ''' stream before they load it.
    ''' </summary>
    Friend Shared Function FusionaPlantillaConDatos(ByVal Plantilla As Byte(), ByVal Datos As Object, Optional ByVal MostrarProgreso As Boolean = False) As System.IO.MemoryStream
        Try
            If MostrarProgreso Then
                DevExpress.Xpf.Core.DXSplashScreen.Show(Of tsWPF.SplashScreenJalberen)(System.Windows.WindowStartupLocation.CenterScreen)
            End If
            If MostrarProgreso Then DevExpress.Xpf.Core.DXSplashScreen.SetState("Fusionando datos ...")

            Using Documento As New DevExpress.XtraRichEdit.RichEditControl
                ' The template bytes must be an OpenXml (docx) document; any other format fails to
                ' load and is rethrown.
                Documento.LoadDocument(New System.IO.MemoryStream(Plantilla), DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
                Dim MergeDocumentOptions As DevExpress.XtraRichEdit.API.Native.MailMergeOptions = Documento.CreateMailMergeOptions()
                ' Datos is the merge data source, such as one of the record lists built above, and
                ' its property names must match the template's merge fields.
                MergeDocumentOptions.DataSource = Datos
                ' NewSection merge mode makes each data record its own section of the result, so
                ' three records give three sections in one document.
                MergeDocumentOptions.MergeMode = DevExpress.XtraRichEdit.API.Native.MergeMode.NewSection
                Dim MemoryStream As New System.IO.MemoryStream()
                Documento.MailMerge(MergeDocumentOptions, MemoryStream, DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
                ' The stream is returned from inside Using. Only the RichEditControl is disposed,
                ' while the separately created stream stays open for the caller.
                Return MemoryStream
            End Using

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            If MostrarProgreso Then
                If DevExpress.Xpf.Core.DXSplashScreen.IsActive Then
                    DevExpress.Xpf.Core.DXSplashScreen.Close()
                End If
            End If
        End Try
    End Function

    ''' <summary>
    ''' Looks up a template by its Codigo and prints it merged with Datos. OverwriteChanges makes
    ''' the query replace cached plantillas entities with the current database values. First throws
    ''' if no template has that code.
    ''' </summary>
    Friend Shared Sub ImprimePlantillaFusionada(ByVal bd As gestioncacoaEntities, ByVal Plantilla As String, ByVal Datos As Object, ByVal ImpresoraPredeterminada As Boolean)

        bd.plantillas.MergeOption = System.Data.Entity.Core.Objects.MergeOption.OverwriteChanges
        Dim oPlantilla As plantillas = bd.plantillas.First(Function(x) x.Codigo = Plantilla)
        ImprimePlantillaFusionada(oPlantilla.ficheros.Fichero, Datos, ImpresoraPredeterminada)

    End Sub

    ''' <summary>
    ''' Merges the template and then prints the result. When ImpresoraPredeterminada is true it
    ''' prints straight to the default printer; otherwise it shows the print dialog.
    ''' </summary>
    Friend Shared Sub ImprimePlantillaFusionada(ByVal Plantilla As Byte(), ByVal Datos As Object, ByVal ImpresoraPredeterminada As Boolean)
        Try

            ' The merge runs with its progress splash off, so this routine opens its own splash
            ' for the printing step.
            Dim MemoryStream As System.IO.MemoryStream = FusionaPlantillaConDatos(Plantilla, Datos)
            DevExpress.Xpf.Core.DXSplashScreen.Show(Of tsWPF.SplashScreenJalberen)(System.Windows.WindowStartupLocation.CenterScreen)
            DevExpress.Xpf.Core.DXSplashScreen.SetState("Imprimiendo ...")
            ' The merge leaves the stream position after the written data, so it is rewound to the
            ' start before the document is loaded from it.
            MemoryStream.Seek(0, System.IO.SeekOrigin.Begin)
            Using Documento As New DevExpress.XtraRichEdit.RichEditControl
                Documento.LoadDocument(MemoryStream, DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
                ' The splash is closed once loading finishes and before Print or ShowPrintDialog
                ' is called.
                DevExpress.Xpf.Core.DXSplashScreen.Close()
                If ImpresoraPredeterminada Then
                    Documento.Print()
                Else
                    Documento.ShowPrintDialog()
                End If
            End Using

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            ' This check runs every time, regardless of any flag, because this routine always
            ' opens the splash. It closes the splash if an error happened before it was closed
            ' above.
            If DevExpress.Xpf.Core.DXSplashScreen.IsActive Then
                DevExpress.Xpf.Core.DXSplashScreen.Close()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Merges the template with Datos and returns the result as PDF bytes. The splash, if
    ''' requested, covers only the loading stage and not the merge or the export.
    ''' </summary>
    Public Shared Function FusionaPlantillaENPDF(ByVal Plantilla As Byte(), ByVal Datos As Object, Optional ByVal MostrarProgreso As Boolean = False) As Byte()
        Try
            Dim MemoryStream As System.IO.MemoryStream = FusionaPlantillaConDatos(Plantilla, Datos)
            If MostrarProgreso Then
                DevExpress.Xpf.Core.DXSplashScreen.Show(Of tsWPF.SplashScreenJalberen)(System.Windows.WindowStartupLocation.CenterScreen)
            End If
            If MostrarProgreso Then DevExpress.Xpf.Core.DXSplashScreen.SetState("Generando PDF ...")
            ' The stream is rewound for the same reason as in the print routine: the merge leaves
            ' its position after the data.
            MemoryStream.Seek(0, System.IO.SeekOrigin.Begin)
            Using Documento As New DevExpress.XtraRichEdit.RichEditControl
                Documento.LoadDocument(MemoryStream, DevExpress.XtraRichEdit.DocumentFormat.OpenXml)
                If MostrarProgreso Then DevExpress.Xpf.Core.DXSplashScreen.Close()
                Dim PDF As New System.IO.MemoryStream()
                Documento.ExportToPdf(PDF)
                ' ToArray copies the whole PDF buffer whatever the stream's position is, so the
                ' export stream needs no rewind.
                Return PDF.ToArray()
            End Using

        Catch ex As Exception
            Throw New Exception(ex.Message, ex)
        Finally
            If MostrarProgreso Then
                If DevExpress.Xpf.Core.DXSplashScreen.IsActive Then
                    DevExpress.Xpf.Core.DXSplashScreen.Close()
                End If
            End If
        End Try
    End Function

End Class
End Namespace
