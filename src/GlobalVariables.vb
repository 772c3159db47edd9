''' <summary>
''' Keeps application-wide values as Shared fields that forms write and read to pass data between
''' each other, such as the VarClaveOK verdict checked by the main menu after frmAcceso. The two
''' connection strings are filled once, when the class is first used, from My.Settings through
''' Desencriptar. Redimensionar scales an image onto a new bitmap, encodes it as JPEG in memory and
''' passes the bytes to ByteArrayToImage to build the returned Image.
''' </summary>
Public Class GlobalVariables
    ''' <summary>
    ''' Shared initializers run in the type initializer, so Desencriptar is called once per process;
    ''' if it throws, every later use of GlobalVariables fails with TypeInitializationException.
    ''' </summary>
    Public Shared cstring As String = Desencriptar(My.Settings.ConnString)
    Public Shared cstringDOS As String = Desencriptar(My.Settings.ConnStringLoc)
    ''' <summary>
    ''' Every field here is Shared, mutable and unsynchronized: one value per process, kept until
    ''' overwritten, so a reader sees whatever the last writer left.
    ''' </summary>
    Public Shared VarSession As Boolean
    Public Shared VarUsuario As String = Nothing
    Public Shared VarNombreUsuario As String = Nothing
    Public Shared VarEmail As String = Nothing
    Public Shared VarNivel As String = Nothing
    Public Shared VarPassword As String = Nothing
    Public Shared VarContinuar As Boolean
    Public Shared VarNombreForm As String = Nothing
    Public Shared varConfig As Boolean
    Public Shared varCriterioConsulta As String = Nothing
    Public Shared varCriterioConsultaDOS As String = Nothing
    Public Shared VarAbrirForm As Boolean
    Public Shared varReporteConsulta As Integer
    Public Shared VarNombreProv As String = Nothing
    Public Shared VarEmailEstatus As Boolean
    Public Shared VarInsertar As Boolean
    Public Shared VarID As Integer
    Public Shared VarCodigo As String = Nothing
    Public Shared Alerta As Boolean
    Public Shared VarClaveOK As Boolean
    Public Shared VarOpcion As String
    Public Shared varServidorBD As String
    Public Shared varUsuarioAcceso As String
    Public Shared VArClaveBusqueda As String
    Public Shared VarUpload As Boolean 'Control de Carga de Archivo por Proveedor
    Public Shared varTipoReporte As String
    Public Shared VarMasterDetail As Boolean

    ''Formulario Personal
    Public Shared VarAnoNac As Integer
    Public Shared VarMesNac As Integer
    Public Shared VarDiaNac As Integer

    Public Shared FecHasta As String
    Public Shared FecDesde As String
    Public Shared TipoFec As String
    Public Shared ArtEnt As Double
    Public Shared TotalartEnt As Double
    Public Shared ArtSal As Double
    Public Shared TotalArtSal As Double

    Public Shared varConsulta As Integer
    Public Shared ReportPath As String
    Public Shared ReportSQL As String
    Public Shared ReportDs As String
    Public Shared ReportTitle As String

    Public Shared VarOrigenAjuste As String
    Public Shared TipoAjuste As String


    Public Shared VarCodigoBar As String
    Public Shared VarPeriodo As String
    Public Shared VarDesde As String
    Public Shared VarHasta As String
    Public Shared MasterDetailV As Boolean
    Public Shared ReportPathV As String
    Public Shared ReportSQLV As String
    Public Shared ReportSQL2V As String
    Public Shared ReportDsV As String
    Public Shared ReportDs2V As String
    Public Shared ReportTitleV As String

    'Catalogo de Articulos GARVETOR
    Public Shared NoRegOp As Integer
    Public Shared IdOp As Integer
    Public Shared NoParteOp As String

    Public Shared IdProceso As Integer

    'Explosion Materiales
    Public Shared IdExplosion As Integer
    Public Shared NoParteExplosion As String
    Public Shared OCFromHist As Boolean 'Para Seleccionar un registro del Historico para modificarlo
    Public Shared NoRegOC As Integer 'Para seleccionar Registro a modificar del Historico.
    Public Shared EditRegOC As Boolean 'Para seleccionar el modo de edición: 1=True: Edit; False=New Reg
    ''' <summary>
    ''' The OT, Pack, Req, OCP, Recep and Sal groups follow the OC layout above: a from-history
    ''' flag, a record number and, for some, an edit-mode flag.
    ''' </summary>
    Public Shared OTFromHist As Boolean
    Public Shared NoOT As Integer
    Public Shared IdSec As Integer
    Public Shared CantMaq As Integer
    Public Shared CapturoCant As Boolean
    Public Shared VarColumna As String
    Public Shared PackFromHist As Boolean
    Public Shared NoPack As Integer
    Public Shared ReqFromHist As Boolean
    Public Shared NoReq As Integer
    Public Shared NumsReq As String
    Public Shared EditRegReq As Boolean

    Public Shared OCPFromHist As Boolean
    Public Shared NoOCP As Integer
    Public Shared EditRegOCP As Boolean
    Public Shared NoEval As Integer


    'Recepcion elementos
    Public Shared RecepFromHist As Boolean
    Public Shared NoRecep As Integer
    Public Shared EditRegRecep As Boolean
    Public Shared SalFromHist As Boolean
    Public Shared NoSalida As Integer
    Public Shared EditRegSal As Boolean
    'Entradas, Salidads, Existencias
    Public Shared VarExistenciaC As Double
    Public Shared VarExistenciaV As Double

    'RECARGA IMAGEN
    Public Shared Function Redimensionar(ByVal imagen As Image, ByVal ancho As Integer, ByVal alto As Integer) As Image
        ' The longer side keeps its requested size and the other is derived, so the second
        ' requested size is ignored; 800x600 with ancho 200 gives alto 600*200/800 = 150, a
        ' 200x150 result.
        If imagen.Width > imagen.Height Then
            ' The division is floating point and the Integer assignment rounds: 1000x333 at ancho
            ' 300 gives 99.9, so alto becomes 100; a result that rounds to 0 makes the Bitmap
            ' constructor throw.
            alto = (imagen.Height * ancho / imagen.Width)
        Else
            ' Portrait and square images land here: 300x600 with alto 200 gives ancho 100, and a
            ' square ends with ancho equal to alto.
            ancho = (imagen.Width * alto / imagen.Height)
        End If
        Dim imagenRedimensionada As Image = imagen
        ' 24-bit RGB has no alpha channel, and the JPEG step below is lossy, so transparency and
        ' some detail are lost on each call.
        Dim mapaDeBits As New Bitmap(ancho, alto, Imaging.PixelFormat.Format24bppRgb)
        mapaDeBits.SetResolution(150, 150)
        Dim lienzo As Graphics = Graphics.FromImage(mapaDeBits)
        lienzo.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        lienzo.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
        lienzo.PixelOffsetMode = Drawing2D.PixelOffsetMode.HighQuality
        lienzo.DrawImage(imagenRedimensionada, New Rectangle(0, 0, ancho, alto), 0, 0, imagen.Width, imagen.Height, GraphicsUnit.Pixel)
        Dim memoria As New IO.MemoryStream()
        mapaDeBits.Save(memoria, Imaging.ImageFormat.Jpeg)
        ' The passed-in image is disposed here, so callers must not use it after this call.
        imagen.Dispose()
        imagenRedimensionada.Dispose()
        mapaDeBits.Dispose()
        lienzo.Dispose()
        Return ByteArrayToImage(memoria.GetBuffer())
    End Function

    ''' <summary>
    ''' Image.FromStream needs its stream open for the life of the returned image, which is why ms
    ''' is left open; bytes that are not a supported image make FromStream throw ArgumentException.
    ''' </summary>
    Public Shared Function ByteArrayToImage(ByVal arregloDeBytes As Byte()) As Image
        Dim ms As New System.IO.MemoryStream(arregloDeBytes)
        Dim imagen As Image = Image.FromStream(ms)
        Return imagen
    End Function

End Class
