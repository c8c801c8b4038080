Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.MenuGeneral = New System.Windows.Forms.MenuStrip()
        Me.MenuArchivo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNuevaVentanaApp = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAbrirArchivo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuFusionSegundaImagen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuReabrirArchivo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAbrirTodoBlanco = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAbrirTodoNegro = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAbrirDirectorio = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGuardar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGuardarComo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuCerrarArchivo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuSalirPrograma = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuEditar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAbrirPaint = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAbrirconPaint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuCortar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCopiar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPegar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHerramientas = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuConvertirEscalaGrisesGeneral = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuGrisRealCompresion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGrisStandarPelleno = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuConvertirGrisesEstandar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuIluminaciónRGB33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuConvertirAGrisesInicioAzul = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGrisesDesdeTonoHSL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuEspecialBGRMetodoPelleno = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuEfectos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuInversos = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNegativoNormal = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuNegativoRojo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNegativoVerde = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuNegativoAzul = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuInvertirBlancosYNegros = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuMonoCromo = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuFotoCopiaBlancosyNegros = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuEfectoFotoCopia = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuEfectoFotoSepia = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuDistorsiónDeImagen = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuImagenPasion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuImagenSelvatica = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuDegradadoDelColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuUnirElPar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuUnirElParHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuUnirElParVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuSubstituirGrises = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTodoAEscalaDeGrisesMenos1Color = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuUnColorAEscalaDeGrises = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuAislamientoDeColorPorBlanco = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuRealzarColores = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuColorizacionEspecial = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuColorizacion = New System.Windows.Forms.ToolStripMenuItem()
        Me.Menu8Colores = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu2Colores = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripSeparator()
        Me.Menu4Colores = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuSoloTono = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuConvertirEscalaDeGrisesEnColor = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuCambiarValoresHSL = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuBalancedeColores = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuFusionDe2Imagenes = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuAclararImagen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuOscurecerImagen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRotar = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRotarHorizontalmente = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRotarVerticalmente = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuRotacionArbitraria = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuRotar180 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuRotar90Izquierda = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuRotar90GradosDerecha = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuPropiedadEspejo = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDuplicarSuperior = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDuplicarInferior = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuDuplicarIzquierda = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuDuplicarDerecha = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuTamanoImagen = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCambiarTamano = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuHacerZoom = New System.Windows.Forms.ToolStripMenuItem()
        Me.VentanaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCrearMarco = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCrearMarcoHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCrearMarcoVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuCrearSeparacionHorizontal = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCrearSeparacionVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuCrearSeparacionHorizontalYVertical = New System.Windows.Forms.ToolStripMenuItem()
        Me.AyudaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AcercaDeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImagenUsuario = New System.Windows.Forms.PictureBox()
        Me.DialogoAbrirArchivo = New System.Windows.Forms.OpenFileDialog()
        Me.DialogoAbrirCarpeta = New System.Windows.Forms.FolderBrowserDialog()
        Me.GuardarArchivo = New System.Windows.Forms.SaveFileDialog()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImagenInicial = New System.Windows.Forms.PictureBox()
        Me.PropiedadesImagen = New System.Windows.Forms.GroupBox()
        Me.PropiedadPosicion = New System.Windows.Forms.Label()
        Me.LabelPosición = New System.Windows.Forms.Label()
        Me.PropiedadFileSizeLen = New System.Windows.Forms.Label()
        Me.LabelFileSizeLen = New System.Windows.Forms.Label()
        Me.PropiedadHSL = New System.Windows.Forms.Label()
        Me.LabelHSL = New System.Windows.Forms.Label()
        Me.PropiedadDeColor = New System.Windows.Forms.Label()
        Me.LabelColorRGB = New System.Windows.Forms.Label()
        Me.PropiedadAnchoYAlto = New System.Windows.Forms.Label()
        Me.LabelAnchoYAlto = New System.Windows.Forms.Label()
        Me.ImagenTemporal = New System.Windows.Forms.PictureBox()
        Me.SubImagenUsuario = New System.Windows.Forms.PictureBox()
        Me.DialogoColor = New System.Windows.Forms.ColorDialog()
        Me.BlancoPredeterminado = New System.Windows.Forms.PictureBox()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripSeparator()
        Me.MenuGeneral.SuspendLayout()
        CType(Me.ImagenUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImagenInicial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PropiedadesImagen.SuspendLayout()
        CType(Me.ImagenTemporal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubImagenUsuario, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BlancoPredeterminado, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuGeneral
        '
        Me.MenuGeneral.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.MenuGeneral.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuArchivo, Me.MenuEditar, Me.MenuHerramientas, Me.MenuRotar, Me.MenuPropiedadEspejo, Me.MenuTamanoImagen, Me.VentanaToolStripMenuItem, Me.AyudaToolStripMenuItem})
        Me.MenuGeneral.Location = New System.Drawing.Point(0, 0)
        Me.MenuGeneral.Name = "MenuGeneral"
        Me.MenuGeneral.Size = New System.Drawing.Size(770, 28)
        Me.MenuGeneral.TabIndex = 0
        Me.MenuGeneral.Text = "MenuStrip1"
        '
        'MenuArchivo
        '
        Me.MenuArchivo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuNuevaVentanaApp, Me.ToolStripMenuItem34, Me.MenuAbrirArchivo, Me.MenuFusionSegundaImagen, Me.ToolStripMenuItem9, Me.MenuReabrirArchivo, Me.ToolStripMenuItem35, Me.MenuAbrirTodoBlanco, Me.MenuAbrirTodoNegro, Me.ToolStripMenuItem7, Me.MenuAbrirDirectorio, Me.ToolStripMenuItem1, Me.MenuGuardar, Me.MenuGuardarComo, Me.ToolStripMenuItem4, Me.MenuCerrarArchivo, Me.ToolStripMenuItem5, Me.MenuSalirPrograma})
        Me.MenuArchivo.Image = My.Resources.Resources.All_Colors
        Me.MenuArchivo.Name = "MenuArchivo"
        Me.MenuArchivo.Size = New System.Drawing.Size(93, 24)
        Me.MenuArchivo.Text = "Archivo"
        '
        'MenuNuevaVentanaApp
        '
        Me.MenuNuevaVentanaApp.Name = "MenuNuevaVentanaApp"
        Me.MenuNuevaVentanaApp.Size = New System.Drawing.Size(486, 26)
        Me.MenuNuevaVentanaApp.Text = "Nuevo Documento ( Abrir Nueva Ventana de la Aplicación )"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(483, 6)
        '
        'MenuAbrirArchivo
        '
        Me.MenuAbrirArchivo.Name = "MenuAbrirArchivo"
        Me.MenuAbrirArchivo.Size = New System.Drawing.Size(486, 26)
        Me.MenuAbrirArchivo.Text = "Abrir Archivo de Imagen ( GIF PNG JPG JPEG BMP )"
        '
        'MenuFusionSegundaImagen
        '
        Me.MenuFusionSegundaImagen.Name = "MenuFusionSegundaImagen"
        Me.MenuFusionSegundaImagen.Size = New System.Drawing.Size(486, 26)
        Me.MenuFusionSegundaImagen.Text = "Fusionar con Segunda Imagen ( GIF PNG JPG JPEG BMP )"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(483, 6)
        '
        'MenuReabrirArchivo
        '
        Me.MenuReabrirArchivo.Name = "MenuReabrirArchivo"
        Me.MenuReabrirArchivo.Size = New System.Drawing.Size(486, 26)
        Me.MenuReabrirArchivo.Text = "Reabrir Archivo de Imagen"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(483, 6)
        '
        'MenuAbrirTodoBlanco
        '
        Me.MenuAbrirTodoBlanco.Name = "MenuAbrirTodoBlanco"
        Me.MenuAbrirTodoBlanco.Size = New System.Drawing.Size(486, 26)
        Me.MenuAbrirTodoBlanco.Text = "Convertir Todo a Blanco"
        '
        'MenuAbrirTodoNegro
        '
        Me.MenuAbrirTodoNegro.Name = "MenuAbrirTodoNegro"
        Me.MenuAbrirTodoNegro.Size = New System.Drawing.Size(486, 26)
        Me.MenuAbrirTodoNegro.Text = "Convertir Todo a Negro"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(483, 6)
        '
        'MenuAbrirDirectorio
        '
        Me.MenuAbrirDirectorio.Name = "MenuAbrirDirectorio"
        Me.MenuAbrirDirectorio.Size = New System.Drawing.Size(486, 26)
        Me.MenuAbrirDirectorio.Text = "Abrir Directorio Para Mosaico de Imágenes"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(483, 6)
        '
        'MenuGuardar
        '
        Me.MenuGuardar.Enabled = False
        Me.MenuGuardar.Name = "MenuGuardar"
        Me.MenuGuardar.Size = New System.Drawing.Size(486, 26)
        Me.MenuGuardar.Text = "Guardar"
        '
        'MenuGuardarComo
        '
        Me.MenuGuardarComo.Name = "MenuGuardarComo"
        Me.MenuGuardarComo.Size = New System.Drawing.Size(486, 26)
        Me.MenuGuardarComo.Text = "Guardar Como..."
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(483, 6)
        '
        'MenuCerrarArchivo
        '
        Me.MenuCerrarArchivo.Name = "MenuCerrarArchivo"
        Me.MenuCerrarArchivo.Size = New System.Drawing.Size(486, 26)
        Me.MenuCerrarArchivo.Text = "Cerrar Archivo de Imagen"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(483, 6)
        '
        'MenuSalirPrograma
        '
        Me.MenuSalirPrograma.Name = "MenuSalirPrograma"
        Me.MenuSalirPrograma.Size = New System.Drawing.Size(486, 26)
        Me.MenuSalirPrograma.Text = "Salir del Programa"
        '
        'MenuEditar
        '
        Me.MenuEditar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuAbrirPaint, Me.MenuAbrirconPaint, Me.ToolStripMenuItem13, Me.MenuCortar, Me.MenuCopiar, Me.MenuPegar})
        Me.MenuEditar.Name = "MenuEditar"
        Me.MenuEditar.Size = New System.Drawing.Size(62, 24)
        Me.MenuEditar.Text = "Editar"
        '
        'MenuAbrirPaint
        '
        Me.MenuAbrirPaint.Name = "MenuAbrirPaint"
        Me.MenuAbrirPaint.Size = New System.Drawing.Size(316, 26)
        Me.MenuAbrirPaint.Text = "Abrir Microsoft Paint"
        '
        'MenuAbrirconPaint
        '
        Me.MenuAbrirconPaint.Name = "MenuAbrirconPaint"
        Me.MenuAbrirconPaint.Size = New System.Drawing.Size(316, 26)
        Me.MenuAbrirconPaint.Text = "Editar Imagen con Microsoft Paint"
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(313, 6)
        '
        'MenuCortar
        '
        Me.MenuCortar.Enabled = False
        Me.MenuCortar.Name = "MenuCortar"
        Me.MenuCortar.Size = New System.Drawing.Size(316, 26)
        Me.MenuCortar.Text = "Cortar"
        '
        'MenuCopiar
        '
        Me.MenuCopiar.Name = "MenuCopiar"
        Me.MenuCopiar.Size = New System.Drawing.Size(316, 26)
        Me.MenuCopiar.Text = "Copiar Imagen"
        '
        'MenuPegar
        '
        Me.MenuPegar.Name = "MenuPegar"
        Me.MenuPegar.Size = New System.Drawing.Size(316, 26)
        Me.MenuPegar.Text = "Pegar Imagen"
        '
        'MenuHerramientas
        '
        Me.MenuHerramientas.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuConvertirEscalaGrisesGeneral, Me.ToolStripMenuItem10, Me.MenuEfectos, Me.ToolStripMenuItem43, Me.MenuUnirElPar, Me.ToolStripMenuItem21, Me.MenuSubstituirGrises, Me.ToolStripMenuItem17, Me.MenuRealzarColores, Me.ToolStripMenuItem27, Me.MenuColorizacionEspecial, Me.MenuColorizacion, Me.MenuConvertirEscalaDeGrisesEnColor, Me.ToolStripMenuItem6, Me.MenuCambiarValoresHSL, Me.MenuBalancedeColores, Me.ToolStripMenuItem15, Me.MenuFusionDe2Imagenes, Me.ToolStripMenuItem16, Me.MenuAclararImagen, Me.MenuOscurecerImagen})
        Me.MenuHerramientas.Name = "MenuHerramientas"
        Me.MenuHerramientas.Size = New System.Drawing.Size(112, 24)
        Me.MenuHerramientas.Text = "Herramientas"
        '
        'MenuConvertirEscalaGrisesGeneral
        '
        Me.MenuConvertirEscalaGrisesGeneral.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuGrisRealCompresion, Me.ToolStripMenuItem37, Me.MenuGrisStandarPelleno, Me.ToolStripMenuItem36, Me.MenuConvertirGrisesEstandar, Me.ToolStripMenuItem22, Me.MenuIluminaciónRGB33, Me.ToolStripMenuItem28, Me.MenuConvertirAGrisesInicioAzul, Me.ToolStripMenuItem29, Me.MenuGrisesDesdeTonoHSL, Me.ToolStripMenuItem24, Me.MenuEspecialBGRMetodoPelleno})
        Me.MenuConvertirEscalaGrisesGeneral.Name = "MenuConvertirEscalaGrisesGeneral"
        Me.MenuConvertirEscalaGrisesGeneral.Size = New System.Drawing.Size(362, 26)
        Me.MenuConvertirEscalaGrisesGeneral.Text = "Convertir a Escala de Grises"
        '
        'MenuGrisRealCompresion
        '
        Me.MenuGrisRealCompresion.Name = "MenuGrisRealCompresion"
        Me.MenuGrisRealCompresion.Size = New System.Drawing.Size(360, 26)
        Me.MenuGrisRealCompresion.Text = "RGB con Grises Para HSL 25% 50% 12.5%"
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(357, 6)
        '
        'MenuGrisStandarPelleno
        '
        Me.MenuGrisStandarPelleno.Name = "MenuGrisStandarPelleno"
        Me.MenuGrisStandarPelleno.Size = New System.Drawing.Size(360, 26)
        Me.MenuGrisStandarPelleno.Text = "RGB Estandar 29% 58% 11%"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(357, 6)
        '
        'MenuConvertirGrisesEstandar
        '
        Me.MenuConvertirGrisesEstandar.Name = "MenuConvertirGrisesEstandar"
        Me.MenuConvertirGrisesEstandar.Size = New System.Drawing.Size(360, 26)
        Me.MenuConvertirGrisesEstandar.Text = "Standar RGB 29%58%11% Entrelazado"
        Me.MenuConvertirGrisesEstandar.Visible = False
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(357, 6)
        Me.ToolStripMenuItem22.Visible = False
        '
        'MenuIluminaciónRGB33
        '
        Me.MenuIluminaciónRGB33.Name = "MenuIluminaciónRGB33"
        Me.MenuIluminaciónRGB33.Size = New System.Drawing.Size(360, 26)
        Me.MenuIluminaciónRGB33.Text = "RGB con Grises 25%50%12.5%"
        Me.MenuIluminaciónRGB33.Visible = False
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(357, 6)
        Me.ToolStripMenuItem28.Visible = False
        '
        'MenuConvertirAGrisesInicioAzul
        '
        Me.MenuConvertirAGrisesInicioAzul.Name = "MenuConvertirAGrisesInicioAzul"
        Me.MenuConvertirAGrisesInicioAzul.Size = New System.Drawing.Size(360, 26)
        Me.MenuConvertirAGrisesInicioAzul.Text = "Formato BRG con Grises"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(357, 6)
        Me.ToolStripMenuItem29.Visible = False
        '
        'MenuGrisesDesdeTonoHSL
        '
        Me.MenuGrisesDesdeTonoHSL.Name = "MenuGrisesDesdeTonoHSL"
        Me.MenuGrisesDesdeTonoHSL.Size = New System.Drawing.Size(360, 26)
        Me.MenuGrisesDesdeTonoHSL.Text = "Quitar Saturación al Color con HSL"
        Me.MenuGrisesDesdeTonoHSL.Visible = False
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(357, 6)
        Me.ToolStripMenuItem24.Visible = False
        '
        'MenuEspecialBGRMetodoPelleno
        '
        Me.MenuEspecialBGRMetodoPelleno.Name = "MenuEspecialBGRMetodoPelleno"
        Me.MenuEspecialBGRMetodoPelleno.Size = New System.Drawing.Size(360, 26)
        Me.MenuEspecialBGRMetodoPelleno.Text = "Especial BGR ( Método Pelleno )"
        Me.MenuEspecialBGRMetodoPelleno.Visible = False
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(359, 6)
        '
        'MenuEfectos
        '
        Me.MenuEfectos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuInversos, Me.ToolStripMenuItem40, Me.MenuMonoCromo, Me.ToolStripMenuItem33, Me.MenuFotoCopiaBlancosyNegros, Me.ToolStripSeparator1, Me.MenuEfectoFotoCopia, Me.ToolStripMenuItem31, Me.MenuEfectoFotoSepia, Me.ToolStripMenuItem2, Me.MenuDistorsiónDeImagen, Me.ToolStripMenuItem12, Me.MenuImagenPasion, Me.ToolStripMenuItem18, Me.MenuImagenSelvatica, Me.ToolStripMenuItem3, Me.MenuDegradadoDelColor, Me.ToolStripMenuItem25})
        Me.MenuEfectos.Name = "MenuEfectos"
        Me.MenuEfectos.Size = New System.Drawing.Size(362, 26)
        Me.MenuEfectos.Text = "Efectos"
        '
        'MenuInversos
        '
        Me.MenuInversos.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuNegativoNormal, Me.ToolStripMenuItem41, Me.MenuNegativoRojo, Me.MenuNegativoVerde, Me.MenuNegativoAzul, Me.ToolStripMenuItem42, Me.MenuInvertirBlancosYNegros})
        Me.MenuInversos.Name = "MenuInversos"
        Me.MenuInversos.Size = New System.Drawing.Size(271, 26)
        Me.MenuInversos.Text = "Invertir Color"
        '
        'MenuNegativoNormal
        '
        Me.MenuNegativoNormal.Name = "MenuNegativoNormal"
        Me.MenuNegativoNormal.Size = New System.Drawing.Size(256, 26)
        Me.MenuNegativoNormal.Text = "Negativo Normal"
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(253, 6)
        '
        'MenuNegativoRojo
        '
        Me.MenuNegativoRojo.Name = "MenuNegativoRojo"
        Me.MenuNegativoRojo.Size = New System.Drawing.Size(256, 26)
        Me.MenuNegativoRojo.Text = "Negativo Rojo"
        '
        'MenuNegativoVerde
        '
        Me.MenuNegativoVerde.Name = "MenuNegativoVerde"
        Me.MenuNegativoVerde.Size = New System.Drawing.Size(256, 26)
        Me.MenuNegativoVerde.Text = "Negativo Verde"
        '
        'MenuNegativoAzul
        '
        Me.MenuNegativoAzul.Name = "MenuNegativoAzul"
        Me.MenuNegativoAzul.Size = New System.Drawing.Size(256, 26)
        Me.MenuNegativoAzul.Text = "Negativo Azul"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(253, 6)
        '
        'MenuInvertirBlancosYNegros
        '
        Me.MenuInvertirBlancosYNegros.Name = "MenuInvertirBlancosYNegros"
        Me.MenuInvertirBlancosYNegros.Size = New System.Drawing.Size(256, 26)
        Me.MenuInvertirBlancosYNegros.Text = "Invertir Blancos y Negros"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(268, 6)
        '
        'MenuMonoCromo
        '
        Me.MenuMonoCromo.Name = "MenuMonoCromo"
        Me.MenuMonoCromo.Size = New System.Drawing.Size(271, 26)
        Me.MenuMonoCromo.Text = "TV Analógico de Plasma"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(268, 6)
        '
        'MenuFotoCopiaBlancosyNegros
        '
        Me.MenuFotoCopiaBlancosyNegros.Name = "MenuFotoCopiaBlancosyNegros"
        Me.MenuFotoCopiaBlancosyNegros.Size = New System.Drawing.Size(271, 26)
        Me.MenuFotoCopiaBlancosyNegros.Text = "Foto Copia Blanco y Negro"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(268, 6)
        '
        'MenuEfectoFotoCopia
        '
        Me.MenuEfectoFotoCopia.Name = "MenuEfectoFotoCopia"
        Me.MenuEfectoFotoCopia.Size = New System.Drawing.Size(271, 26)
        Me.MenuEfectoFotoCopia.Text = "Foto Copia a Color"
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(268, 6)
        '
        'MenuEfectoFotoSepia
        '
        Me.MenuEfectoFotoSepia.Name = "MenuEfectoFotoSepia"
        Me.MenuEfectoFotoSepia.Size = New System.Drawing.Size(271, 26)
        Me.MenuEfectoFotoSepia.Text = "Luz en Sepia (Amarillo)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(268, 6)
        '
        'MenuDistorsiónDeImagen
        '
        Me.MenuDistorsiónDeImagen.Name = "MenuDistorsiónDeImagen"
        Me.MenuDistorsiónDeImagen.Size = New System.Drawing.Size(271, 26)
        Me.MenuDistorsiónDeImagen.Text = "Luz Nocturna (Azul)"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(268, 6)
        '
        'MenuImagenPasion
        '
        Me.MenuImagenPasion.Name = "MenuImagenPasion"
        Me.MenuImagenPasion.Size = New System.Drawing.Size(271, 26)
        Me.MenuImagenPasion.Text = "Luz Pasión (Rojo)"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(268, 6)
        '
        'MenuImagenSelvatica
        '
        Me.MenuImagenSelvatica.Name = "MenuImagenSelvatica"
        Me.MenuImagenSelvatica.Size = New System.Drawing.Size(271, 26)
        Me.MenuImagenSelvatica.Text = "Luz Selvatica (Verde)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(268, 6)
        '
        'MenuDegradadoDelColor
        '
        Me.MenuDegradadoDelColor.Name = "MenuDegradadoDelColor"
        Me.MenuDegradadoDelColor.Size = New System.Drawing.Size(271, 26)
        Me.MenuDegradadoDelColor.Text = "Degradado Color"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(268, 6)
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(359, 6)
        '
        'MenuUnirElPar
        '
        Me.MenuUnirElPar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuUnirElParHorizontal, Me.MenuUnirElParVertical})
        Me.MenuUnirElPar.Name = "MenuUnirElPar"
        Me.MenuUnirElPar.Size = New System.Drawing.Size(362, 26)
        Me.MenuUnirElPar.Text = "Unir la Media en el Par de Imágenes"
        '
        'MenuUnirElParHorizontal
        '
        Me.MenuUnirElParHorizontal.Name = "MenuUnirElParHorizontal"
        Me.MenuUnirElParHorizontal.Size = New System.Drawing.Size(233, 26)
        Me.MenuUnirElParHorizontal.Text = "Unir el Par Horizontal"
        '
        'MenuUnirElParVertical
        '
        Me.MenuUnirElParVertical.Name = "MenuUnirElParVertical"
        Me.MenuUnirElParVertical.Size = New System.Drawing.Size(233, 26)
        Me.MenuUnirElParVertical.Text = "Unir el Par Vertical"
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(359, 6)
        '
        'MenuSubstituirGrises
        '
        Me.MenuSubstituirGrises.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuTodoAEscalaDeGrisesMenos1Color, Me.MenuUnColorAEscalaDeGrises, Me.MenuAislamientoDeColorPorBlanco})
        Me.MenuSubstituirGrises.Name = "MenuSubstituirGrises"
        Me.MenuSubstituirGrises.Size = New System.Drawing.Size(362, 26)
        Me.MenuSubstituirGrises.Text = "Substituir y Aislar Colores"
        '
        'MenuTodoAEscalaDeGrisesMenos1Color
        '
        Me.MenuTodoAEscalaDeGrisesMenos1Color.Name = "MenuTodoAEscalaDeGrisesMenos1Color"
        Me.MenuTodoAEscalaDeGrisesMenos1Color.Size = New System.Drawing.Size(347, 26)
        Me.MenuTodoAEscalaDeGrisesMenos1Color.Text = "Todo a Escala de Grises Menos 1 Color"
        '
        'MenuUnColorAEscalaDeGrises
        '
        Me.MenuUnColorAEscalaDeGrises.Name = "MenuUnColorAEscalaDeGrises"
        Me.MenuUnColorAEscalaDeGrises.Size = New System.Drawing.Size(347, 26)
        Me.MenuUnColorAEscalaDeGrises.Text = "1 Color a Escala de Grises"
        '
        'MenuAislamientoDeColorPorBlanco
        '
        Me.MenuAislamientoDeColorPorBlanco.Name = "MenuAislamientoDeColorPorBlanco"
        Me.MenuAislamientoDeColorPorBlanco.Size = New System.Drawing.Size(347, 26)
        Me.MenuAislamientoDeColorPorBlanco.Text = "Aislamiento de 1 Color Por Blanco"
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(359, 6)
        '
        'MenuRealzarColores
        '
        Me.MenuRealzarColores.Name = "MenuRealzarColores"
        Me.MenuRealzarColores.Size = New System.Drawing.Size(362, 26)
        Me.MenuRealzarColores.Text = "Realzar Colores"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(359, 6)
        '
        'MenuColorizacionEspecial
        '
        Me.MenuColorizacionEspecial.Name = "MenuColorizacionEspecial"
        Me.MenuColorizacionEspecial.Size = New System.Drawing.Size(362, 26)
        Me.MenuColorizacionEspecial.Text = "Colorización Por Defecto ( Automática )"
        '
        'MenuColorizacion
        '
        Me.MenuColorizacion.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Menu8Colores, Me.ToolStripMenuItem38, Me.Menu2Colores, Me.ToolStripMenuItem39, Me.Menu4Colores, Me.ToolStripMenuItem30, Me.MenuSoloTono})
        Me.MenuColorizacion.Name = "MenuColorizacion"
        Me.MenuColorizacion.Size = New System.Drawing.Size(362, 26)
        Me.MenuColorizacion.Text = "Colorización HSL ( Automática )"
        '
        'Menu8Colores
        '
        Me.Menu8Colores.Name = "Menu8Colores"
        Me.Menu8Colores.Size = New System.Drawing.Size(393, 26)
        Me.Menu8Colores.Text = "Colorización BRG con Grises HSL"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(390, 6)
        Me.ToolStripMenuItem38.Visible = False
        '
        'Menu2Colores
        '
        Me.Menu2Colores.Name = "Menu2Colores"
        Me.Menu2Colores.Size = New System.Drawing.Size(393, 26)
        Me.Menu2Colores.Text = "Colorización BRG con RGB de 256 Colores"
        Me.Menu2Colores.Visible = False
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(390, 6)
        Me.ToolStripMenuItem39.Visible = False
        '
        'Menu4Colores
        '
        Me.Menu4Colores.Name = "Menu4Colores"
        Me.Menu4Colores.Size = New System.Drawing.Size(393, 26)
        Me.Menu4Colores.Text = "Colorización RGB con HSL Entrelazado de Pelleno"
        Me.Menu4Colores.Visible = False
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(390, 6)
        Me.ToolStripMenuItem30.Visible = False
        '
        'MenuSoloTono
        '
        Me.MenuSoloTono.Name = "MenuSoloTono"
        Me.MenuSoloTono.Size = New System.Drawing.Size(393, 26)
        Me.MenuSoloTono.Text = "Colorización Real Sólo Tono Desde Azul"
        Me.MenuSoloTono.Visible = False
        '
        'MenuConvertirEscalaDeGrisesEnColor
        '
        Me.MenuConvertirEscalaDeGrisesEnColor.Name = "MenuConvertirEscalaDeGrisesEnColor"
        Me.MenuConvertirEscalaDeGrisesEnColor.Size = New System.Drawing.Size(362, 26)
        Me.MenuConvertirEscalaDeGrisesEnColor.Text = "Colorización Personalizada ( Manual )"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(359, 6)
        '
        'MenuCambiarValoresHSL
        '
        Me.MenuCambiarValoresHSL.Name = "MenuCambiarValoresHSL"
        Me.MenuCambiarValoresHSL.Size = New System.Drawing.Size(362, 26)
        Me.MenuCambiarValoresHSL.Text = "Cambiar Tono, Saturación y Luminosidad"
        '
        'MenuBalancedeColores
        '
        Me.MenuBalancedeColores.Name = "MenuBalancedeColores"
        Me.MenuBalancedeColores.Size = New System.Drawing.Size(362, 26)
        Me.MenuBalancedeColores.Text = "Balanceado del Color"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(359, 6)
        '
        'MenuFusionDe2Imagenes
        '
        Me.MenuFusionDe2Imagenes.Name = "MenuFusionDe2Imagenes"
        Me.MenuFusionDe2Imagenes.Size = New System.Drawing.Size(362, 26)
        Me.MenuFusionDe2Imagenes.Text = "Fusión con Segunda Imagen"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(359, 6)
        '
        'MenuAclararImagen
        '
        Me.MenuAclararImagen.Name = "MenuAclararImagen"
        Me.MenuAclararImagen.Size = New System.Drawing.Size(362, 26)
        Me.MenuAclararImagen.Text = "Aclarar Imagen"
        '
        'MenuOscurecerImagen
        '
        Me.MenuOscurecerImagen.Name = "MenuOscurecerImagen"
        Me.MenuOscurecerImagen.Size = New System.Drawing.Size(362, 26)
        Me.MenuOscurecerImagen.Text = "Oscurecer Imagen"
        '
        'MenuRotar
        '
        Me.MenuRotar.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuRotarHorizontalmente, Me.MenuRotarVerticalmente, Me.ToolStripMenuItem8, Me.MenuRotacionArbitraria, Me.ToolStripMenuItem14, Me.MenuRotar180, Me.ToolStripMenuItem19, Me.MenuRotar90Izquierda, Me.MenuRotar90GradosDerecha})
        Me.MenuRotar.Name = "MenuRotar"
        Me.MenuRotar.Size = New System.Drawing.Size(59, 24)
        Me.MenuRotar.Text = "Rotar"
        '
        'MenuRotarHorizontalmente
        '
        Me.MenuRotarHorizontalmente.Name = "MenuRotarHorizontalmente"
        Me.MenuRotarHorizontalmente.Size = New System.Drawing.Size(305, 26)
        Me.MenuRotarHorizontalmente.Text = "Rotar Horizontalmente"
        '
        'MenuRotarVerticalmente
        '
        Me.MenuRotarVerticalmente.Name = "MenuRotarVerticalmente"
        Me.MenuRotarVerticalmente.Size = New System.Drawing.Size(305, 26)
        Me.MenuRotarVerticalmente.Text = "Rotar Verticalmente"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(302, 6)
        '
        'MenuRotacionArbitraria
        '
        Me.MenuRotacionArbitraria.Name = "MenuRotacionArbitraria"
        Me.MenuRotacionArbitraria.Size = New System.Drawing.Size(305, 26)
        Me.MenuRotacionArbitraria.Text = "Rotación Arbitraria Centralizada"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(302, 6)
        '
        'MenuRotar180
        '
        Me.MenuRotar180.Name = "MenuRotar180"
        Me.MenuRotar180.Size = New System.Drawing.Size(305, 26)
        Me.MenuRotar180.Text = "Rotar 180 Grados"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(302, 6)
        '
        'MenuRotar90Izquierda
        '
        Me.MenuRotar90Izquierda.Name = "MenuRotar90Izquierda"
        Me.MenuRotar90Izquierda.Size = New System.Drawing.Size(305, 26)
        Me.MenuRotar90Izquierda.Text = "Rotra 90 Grados Izquierda"
        '
        'MenuRotar90GradosDerecha
        '
        Me.MenuRotar90GradosDerecha.Name = "MenuRotar90GradosDerecha"
        Me.MenuRotar90GradosDerecha.Size = New System.Drawing.Size(305, 26)
        Me.MenuRotar90GradosDerecha.Text = "Rotar 90 Grados Derecha"
        '
        'MenuPropiedadEspejo
        '
        Me.MenuPropiedadEspejo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuDuplicarSuperior, Me.MenuDuplicarInferior, Me.ToolStripMenuItem20, Me.MenuDuplicarIzquierda, Me.MenuDuplicarDerecha})
        Me.MenuPropiedadEspejo.Name = "MenuPropiedadEspejo"
        Me.MenuPropiedadEspejo.Size = New System.Drawing.Size(67, 24)
        Me.MenuPropiedadEspejo.Text = "Espejo"
        '
        'MenuDuplicarSuperior
        '
        Me.MenuDuplicarSuperior.Name = "MenuDuplicarSuperior"
        Me.MenuDuplicarSuperior.Size = New System.Drawing.Size(257, 26)
        Me.MenuDuplicarSuperior.Text = "Duplicar Mitad Superior"
        '
        'MenuDuplicarInferior
        '
        Me.MenuDuplicarInferior.Name = "MenuDuplicarInferior"
        Me.MenuDuplicarInferior.Size = New System.Drawing.Size(257, 26)
        Me.MenuDuplicarInferior.Text = "Duplicar Mitad Inferior"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(254, 6)
        '
        'MenuDuplicarIzquierda
        '
        Me.MenuDuplicarIzquierda.Name = "MenuDuplicarIzquierda"
        Me.MenuDuplicarIzquierda.Size = New System.Drawing.Size(257, 26)
        Me.MenuDuplicarIzquierda.Text = "Duplicar Mitad Izquierda"
        '
        'MenuDuplicarDerecha
        '
        Me.MenuDuplicarDerecha.Name = "MenuDuplicarDerecha"
        Me.MenuDuplicarDerecha.Size = New System.Drawing.Size(257, 26)
        Me.MenuDuplicarDerecha.Text = "Duplicar Mitad Derecha"
        '
        'MenuTamanoImagen
        '
        Me.MenuTamanoImagen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCambiarTamano, Me.ToolStripMenuItem26, Me.MenuHacerZoom})
        Me.MenuTamanoImagen.Name = "MenuTamanoImagen"
        Me.MenuTamanoImagen.Size = New System.Drawing.Size(75, 24)
        Me.MenuTamanoImagen.Text = "Tamaño"
        '
        'MenuCambiarTamano
        '
        Me.MenuCambiarTamano.Name = "MenuCambiarTamano"
        Me.MenuCambiarTamano.Size = New System.Drawing.Size(368, 26)
        Me.MenuCambiarTamano.Text = "Cambiar Tamaño"
        '
        'MenuHacerZoom
        '
        Me.MenuHacerZoom.Name = "MenuHacerZoom"
        Me.MenuHacerZoom.Size = New System.Drawing.Size(368, 26)
        Me.MenuHacerZoom.Text = "Hacer Zoom (Acercar o Alejar del Centro)"
        '
        'VentanaToolStripMenuItem
        '
        Me.VentanaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MenuCrearMarco, Me.MenuCrearMarcoHorizontal, Me.MenuCrearMarcoVertical, Me.ToolStripMenuItem32, Me.MenuCrearSeparacionHorizontal, Me.MenuCrearSeparacionVertical, Me.MenuCrearSeparacionHorizontalYVertical})
        Me.VentanaToolStripMenuItem.Name = "VentanaToolStripMenuItem"
        Me.VentanaToolStripMenuItem.Size = New System.Drawing.Size(76, 24)
        Me.VentanaToolStripMenuItem.Text = "Ventana"
        '
        'MenuCrearMarco
        '
        Me.MenuCrearMarco.Name = "MenuCrearMarco"
        Me.MenuCrearMarco.Size = New System.Drawing.Size(507, 26)
        Me.MenuCrearMarco.Text = "Crear Marco"
        '
        'MenuCrearMarcoHorizontal
        '
        Me.MenuCrearMarcoHorizontal.Name = "MenuCrearMarcoHorizontal"
        Me.MenuCrearMarcoHorizontal.Size = New System.Drawing.Size(507, 26)
        Me.MenuCrearMarcoHorizontal.Text = "Crear Marco Horizontal"
        '
        'MenuCrearMarcoVertical
        '
        Me.MenuCrearMarcoVertical.Name = "MenuCrearMarcoVertical"
        Me.MenuCrearMarcoVertical.Size = New System.Drawing.Size(507, 26)
        Me.MenuCrearMarcoVertical.Text = "Crear Marco Vertical"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(504, 6)
        '
        'MenuCrearSeparacionHorizontal
        '
        Me.MenuCrearSeparacionHorizontal.Name = "MenuCrearSeparacionHorizontal"
        Me.MenuCrearSeparacionHorizontal.Size = New System.Drawing.Size(507, 26)
        Me.MenuCrearSeparacionHorizontal.Text = "Crear Línea de Separación Horizontal ( Dividir en 2 )"
        '
        'MenuCrearSeparacionVertical
        '
        Me.MenuCrearSeparacionVertical.Name = "MenuCrearSeparacionVertical"
        Me.MenuCrearSeparacionVertical.Size = New System.Drawing.Size(507, 26)
        Me.MenuCrearSeparacionVertical.Text = "Crear Línea de Separación Vertical ( Dividir en 2 )"
        '
        'MenuCrearSeparacionHorizontalYVertical
        '
        Me.MenuCrearSeparacionHorizontalYVertical.Name = "MenuCrearSeparacionHorizontalYVertical"
        Me.MenuCrearSeparacionHorizontalYVertical.Size = New System.Drawing.Size(507, 26)
        Me.MenuCrearSeparacionHorizontalYVertical.Text = "Crear Líneas de Separación Horizontal y Vertical ( Dividir en 4 )"
        '
        'AyudaToolStripMenuItem
        '
        Me.AyudaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AcercaDeToolStripMenuItem})
        Me.AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        Me.AyudaToolStripMenuItem.Size = New System.Drawing.Size(65, 24)
        Me.AyudaToolStripMenuItem.Text = "Ayuda"
        '
        'AcercaDeToolStripMenuItem
        '
        Me.AcercaDeToolStripMenuItem.Name = "AcercaDeToolStripMenuItem"
        Me.AcercaDeToolStripMenuItem.Size = New System.Drawing.Size(171, 26)
        Me.AcercaDeToolStripMenuItem.Text = "Acerca de ..."
        '
        'ImagenUsuario
        '
        Me.ImagenUsuario.Image = My.Resources.Resources.All_Colors
        Me.ImagenUsuario.Location = New System.Drawing.Point(192, 31)
        Me.ImagenUsuario.Name = "ImagenUsuario"
        Me.ImagenUsuario.Size = New System.Drawing.Size(169, 141)
        Me.ImagenUsuario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImagenUsuario.TabIndex = 1
        Me.ImagenUsuario.TabStop = False
        '
        'DialogoAbrirArchivo
        '
        Me.DialogoAbrirArchivo.FileName = "Imagen"
        Me.DialogoAbrirArchivo.Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp|Archiv" &
    "o de Imagen |*.png|Archivo de Imagen |*.gif"
        Me.DialogoAbrirArchivo.RestoreDirectory = True
        Me.DialogoAbrirArchivo.Title = "Abrir Archivo"
        '
        'GuardarArchivo
        '
        Me.GuardarArchivo.Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp|Archiv" &
    "o de Imagen |*.png|Archivo de Imagen |*.gif"
        Me.GuardarArchivo.RestoreDirectory = True
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(6, 6)
        '
        'ImagenInicial
        '
        Me.ImagenInicial.Image = My.Resources.Resources.All_Colors
        Me.ImagenInicial.Location = New System.Drawing.Point(367, 31)
        Me.ImagenInicial.Name = "ImagenInicial"
        Me.ImagenInicial.Size = New System.Drawing.Size(152, 141)
        Me.ImagenInicial.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImagenInicial.TabIndex = 2
        Me.ImagenInicial.TabStop = False
        Me.ImagenInicial.Visible = False
        '
        'PropiedadesImagen
        '
        Me.PropiedadesImagen.Controls.Add(Me.PropiedadPosicion)
        Me.PropiedadesImagen.Controls.Add(Me.LabelPosición)
        Me.PropiedadesImagen.Controls.Add(Me.PropiedadFileSizeLen)
        Me.PropiedadesImagen.Controls.Add(Me.LabelFileSizeLen)
        Me.PropiedadesImagen.Controls.Add(Me.PropiedadHSL)
        Me.PropiedadesImagen.Controls.Add(Me.LabelHSL)
        Me.PropiedadesImagen.Controls.Add(Me.PropiedadDeColor)
        Me.PropiedadesImagen.Controls.Add(Me.LabelColorRGB)
        Me.PropiedadesImagen.Controls.Add(Me.PropiedadAnchoYAlto)
        Me.PropiedadesImagen.Controls.Add(Me.LabelAnchoYAlto)
        Me.PropiedadesImagen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PropiedadesImagen.Location = New System.Drawing.Point(0, 31)
        Me.PropiedadesImagen.Name = "PropiedadesImagen"
        Me.PropiedadesImagen.Size = New System.Drawing.Size(168, 429)
        Me.PropiedadesImagen.TabIndex = 3
        Me.PropiedadesImagen.TabStop = False
        Me.PropiedadesImagen.Text = "Propiedades"
        '
        'PropiedadPosicion
        '
        Me.PropiedadPosicion.ForeColor = System.Drawing.Color.Red
        Me.PropiedadPosicion.Location = New System.Drawing.Point(6, 95)
        Me.PropiedadPosicion.Name = "PropiedadPosicion"
        Me.PropiedadPosicion.Size = New System.Drawing.Size(156, 27)
        Me.PropiedadPosicion.TabIndex = 11
        Me.PropiedadPosicion.Text = "0x0"
        Me.PropiedadPosicion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelPosición
        '
        Me.LabelPosición.AutoSize = True
        Me.LabelPosición.ForeColor = System.Drawing.Color.Blue
        Me.LabelPosición.Location = New System.Drawing.Point(7, 73)
        Me.LabelPosición.Name = "LabelPosición"
        Me.LabelPosición.Size = New System.Drawing.Size(98, 20)
        Me.LabelPosición.TabIndex = 10
        Me.LabelPosición.Text = "Posición Pixel"
        '
        'PropiedadFileSizeLen
        '
        Me.PropiedadFileSizeLen.ForeColor = System.Drawing.Color.Red
        Me.PropiedadFileSizeLen.Location = New System.Drawing.Point(6, 354)
        Me.PropiedadFileSizeLen.Name = "PropiedadFileSizeLen"
        Me.PropiedadFileSizeLen.Size = New System.Drawing.Size(156, 52)
        Me.PropiedadFileSizeLen.TabIndex = 9
        Me.PropiedadFileSizeLen.Text = "0 Bytes"
        Me.PropiedadFileSizeLen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelFileSizeLen
        '
        Me.LabelFileSizeLen.AutoSize = True
        Me.LabelFileSizeLen.ForeColor = System.Drawing.Color.Blue
        Me.LabelFileSizeLen.Location = New System.Drawing.Point(6, 334)
        Me.LabelFileSizeLen.Name = "LabelFileSizeLen"
        Me.LabelFileSizeLen.Size = New System.Drawing.Size(122, 20)
        Me.LabelFileSizeLen.TabIndex = 8
        Me.LabelFileSizeLen.Text = "Tamaño en Disco"
        '
        'PropiedadHSL
        '
        Me.PropiedadHSL.ForeColor = System.Drawing.Color.Red
        Me.PropiedadHSL.Location = New System.Drawing.Point(7, 144)
        Me.PropiedadHSL.Name = "PropiedadHSL"
        Me.PropiedadHSL.Size = New System.Drawing.Size(155, 108)
        Me.PropiedadHSL.TabIndex = 7
        Me.PropiedadHSL.Text = "Tono: 0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Iluminación: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Saturación: " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0"
        Me.PropiedadHSL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelHSL
        '
        Me.LabelHSL.AutoSize = True
        Me.LabelHSL.ForeColor = System.Drawing.Color.Blue
        Me.LabelHSL.Location = New System.Drawing.Point(7, 122)
        Me.LabelHSL.Name = "LabelHSL"
        Me.LabelHSL.Size = New System.Drawing.Size(70, 20)
        Me.LabelHSL.TabIndex = 6
        Me.LabelHSL.Text = "Pixel HSL"
        Me.LabelHSL.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PropiedadDeColor
        '
        Me.PropiedadDeColor.ForeColor = System.Drawing.Color.Red
        Me.PropiedadDeColor.Location = New System.Drawing.Point(7, 274)
        Me.PropiedadDeColor.Name = "PropiedadDeColor"
        Me.PropiedadDeColor.Size = New System.Drawing.Size(155, 55)
        Me.PropiedadDeColor.TabIndex = 3
        Me.PropiedadDeColor.Text = "RGB: 0x0x0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Gris: 0"
        Me.PropiedadDeColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelColorRGB
        '
        Me.LabelColorRGB.AutoSize = True
        Me.LabelColorRGB.ForeColor = System.Drawing.Color.Blue
        Me.LabelColorRGB.Location = New System.Drawing.Point(5, 252)
        Me.LabelColorRGB.Name = "LabelColorRGB"
        Me.LabelColorRGB.Size = New System.Drawing.Size(72, 20)
        Me.LabelColorRGB.TabIndex = 2
        Me.LabelColorRGB.Text = "Pixel RGB"
        '
        'PropiedadAnchoYAlto
        '
        Me.PropiedadAnchoYAlto.ForeColor = System.Drawing.Color.Red
        Me.PropiedadAnchoYAlto.Location = New System.Drawing.Point(6, 45)
        Me.PropiedadAnchoYAlto.Name = "PropiedadAnchoYAlto"
        Me.PropiedadAnchoYAlto.Size = New System.Drawing.Size(156, 27)
        Me.PropiedadAnchoYAlto.TabIndex = 1
        Me.PropiedadAnchoYAlto.Text = "0x0"
        Me.PropiedadAnchoYAlto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LabelAnchoYAlto
        '
        Me.LabelAnchoYAlto.AutoSize = True
        Me.LabelAnchoYAlto.ForeColor = System.Drawing.Color.Blue
        Me.LabelAnchoYAlto.Location = New System.Drawing.Point(7, 23)
        Me.LabelAnchoYAlto.Name = "LabelAnchoYAlto"
        Me.LabelAnchoYAlto.Size = New System.Drawing.Size(94, 20)
        Me.LabelAnchoYAlto.TabIndex = 0
        Me.LabelAnchoYAlto.Text = "Ancho y Alto"
        '
        'ImagenTemporal
        '
        Me.ImagenTemporal.Image = My.Resources.Resources.All_Colors
        Me.ImagenTemporal.Location = New System.Drawing.Point(192, 203)
        Me.ImagenTemporal.Name = "ImagenTemporal"
        Me.ImagenTemporal.Size = New System.Drawing.Size(169, 171)
        Me.ImagenTemporal.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImagenTemporal.TabIndex = 4
        Me.ImagenTemporal.TabStop = False
        Me.ImagenTemporal.Visible = False
        '
        'SubImagenUsuario
        '
        Me.SubImagenUsuario.Image = My.Resources.Resources.All_Colors
        Me.SubImagenUsuario.Location = New System.Drawing.Point(367, 203)
        Me.SubImagenUsuario.Name = "SubImagenUsuario"
        Me.SubImagenUsuario.Size = New System.Drawing.Size(152, 171)
        Me.SubImagenUsuario.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.SubImagenUsuario.TabIndex = 5
        Me.SubImagenUsuario.TabStop = False
        Me.SubImagenUsuario.Visible = False
        '
        'DialogoColor
        '
        Me.DialogoColor.FullOpen = True
        '
        'BlancoPredeterminado
        '
        Me.BlancoPredeterminado.Image = CType(resources.GetObject("BlancoPredeterminado.Image"), System.Drawing.Image)
        Me.BlancoPredeterminado.Location = New System.Drawing.Point(558, 32)
        Me.BlancoPredeterminado.Name = "BlancoPredeterminado"
        Me.BlancoPredeterminado.Size = New System.Drawing.Size(169, 141)
        Me.BlancoPredeterminado.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.BlancoPredeterminado.TabIndex = 6
        Me.BlancoPredeterminado.TabStop = False
        Me.BlancoPredeterminado.Visible = False
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(365, 6)
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(770, 454)
        Me.Controls.Add(Me.BlancoPredeterminado)
        Me.Controls.Add(Me.SubImagenUsuario)
        Me.Controls.Add(Me.ImagenTemporal)
        Me.Controls.Add(Me.PropiedadesImagen)
        Me.Controls.Add(Me.ImagenInicial)
        Me.Controls.Add(Me.ImagenUsuario)
        Me.Controls.Add(Me.MenuGeneral)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuGeneral
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Black Or White Versión 30.0"
        Me.MenuGeneral.ResumeLayout(False)
        Me.MenuGeneral.PerformLayout()
        CType(Me.ImagenUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagenInicial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PropiedadesImagen.ResumeLayout(False)
        Me.PropiedadesImagen.PerformLayout()
        CType(Me.ImagenTemporal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubImagenUsuario, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BlancoPredeterminado, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
