Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        MenuGeneral = New MenuStrip()
        MenuArchivo = New ToolStripMenuItem()
        MenuNuevaVentanaApp = New ToolStripMenuItem()
        ToolStripMenuItem34 = New ToolStripSeparator()
        MenuAbrirArchivo = New ToolStripMenuItem()
        MenuFusionSegundaImagen = New ToolStripMenuItem()
        ToolStripMenuItem9 = New ToolStripSeparator()
        MenuReabrirArchivo = New ToolStripMenuItem()
        ToolStripMenuItem35 = New ToolStripSeparator()
        MenuAbrirTodoBlanco = New ToolStripMenuItem()
        MenuAbrirTodoNegro = New ToolStripMenuItem()
        ToolStripMenuItem7 = New ToolStripSeparator()
        MenuAbrirDirectorio = New ToolStripMenuItem()
        ToolStripMenuItem1 = New ToolStripSeparator()
        MenuGuardar = New ToolStripMenuItem()
        MenuGuardarComo = New ToolStripMenuItem()
        ToolStripMenuItem4 = New ToolStripSeparator()
        MenuCerrarArchivo = New ToolStripMenuItem()
        ToolStripMenuItem5 = New ToolStripSeparator()
        MenuSalirPrograma = New ToolStripMenuItem()
        MenuEditar = New ToolStripMenuItem()
        MenuAbrirPaint = New ToolStripMenuItem()
        MenuAbrirconPaint = New ToolStripMenuItem()
        ToolStripMenuItem13 = New ToolStripSeparator()
        MenuCortar = New ToolStripMenuItem()
        MenuCopiar = New ToolStripMenuItem()
        MenuPegar = New ToolStripMenuItem()
        MenuHerramientas = New ToolStripMenuItem()
        MenuConvertirEscalaGrisesGeneral = New ToolStripMenuItem()
        MenuGrisRealCompresion = New ToolStripMenuItem()
        ToolStripMenuItem37 = New ToolStripSeparator()
        MenuGrisStandarPol = New ToolStripMenuItem()
        ToolStripMenuItem36 = New ToolStripSeparator()
        MenuConvertirGrisesEstandar = New ToolStripMenuItem()
        ToolStripMenuItem22 = New ToolStripSeparator()
        MenuIluminaciónRGB33 = New ToolStripMenuItem()
        ToolStripMenuItem28 = New ToolStripSeparator()
        MenuConvertirAGrisesInicioAzul = New ToolStripMenuItem()
        ToolStripMenuItem29 = New ToolStripSeparator()
        MenuGrisesDesdeTonoHSL = New ToolStripMenuItem()
        ToolStripMenuItem24 = New ToolStripSeparator()
        MenuEspecialBGRMetodoPol = New ToolStripMenuItem()
        ToolStripMenuItem10 = New ToolStripSeparator()
        MenuEfectos = New ToolStripMenuItem()
        MenuEfectoNegativo = New ToolStripMenuItem()
        ToolStripMenuItem26 = New ToolStripSeparator()
        MenuMonoCromo = New ToolStripMenuItem()
        ToolStripMenuItem33 = New ToolStripSeparator()
        MenuFotoCopiaBlancosyNegros = New ToolStripMenuItem()
        ToolStripSeparator1 = New ToolStripSeparator()
        MenuEfectoFotoCopia = New ToolStripMenuItem()
        ToolStripMenuItem31 = New ToolStripSeparator()
        MenuEfectoFotoSepia = New ToolStripMenuItem()
        ToolStripMenuItem2 = New ToolStripSeparator()
        MenuDistorsiónDeImagen = New ToolStripMenuItem()
        ToolStripMenuItem12 = New ToolStripSeparator()
        MenuImagenPasion = New ToolStripMenuItem()
        ToolStripMenuItem18 = New ToolStripSeparator()
        MenuImagenSelvatica = New ToolStripMenuItem()
        ToolStripMenuItem3 = New ToolStripSeparator()
        MenuDegradadoDelColor = New ToolStripMenuItem()
        ToolStripMenuItem25 = New ToolStripSeparator()
        ToolStripMenuItem21 = New ToolStripSeparator()
        MenuSubstituirGrises = New ToolStripMenuItem()
        MenuTodoAEscalaDeGrisesMenos1Color = New ToolStripMenuItem()
        MenuUnColorAEscalaDeGrises = New ToolStripMenuItem()
        MenuAislamientoDeColorPorBlanco = New ToolStripMenuItem()
        ToolStripMenuItem17 = New ToolStripSeparator()
        MenuRealzarColores = New ToolStripMenuItem()
        ToolStripMenuItem27 = New ToolStripSeparator()
        MenuColorizacionEspecial = New ToolStripMenuItem()
        ColorizarGrisesEspecial = New ToolStripMenuItem()
        MenuColorizacion = New ToolStripMenuItem()
        Menu8Colores = New ToolStripMenuItem()
        ToolStripMenuItem38 = New ToolStripSeparator()
        Menu4Colores = New ToolStripMenuItem()
        Menu2Colores = New ToolStripMenuItem()
        ToolStripMenuItem30 = New ToolStripSeparator()
        MenuSoloTono = New ToolStripMenuItem()
        MenuConvertirEscalaDeGrisesEnColor = New ToolStripMenuItem()
        ToolStripMenuItem6 = New ToolStripSeparator()
        MenuCambiarValoresHSL = New ToolStripMenuItem()
        MenuBalancedeColores = New ToolStripMenuItem()
        ToolStripMenuItem15 = New ToolStripSeparator()
        MenuFusionDe2Imagenes = New ToolStripMenuItem()
        ToolStripMenuItem16 = New ToolStripSeparator()
        MenuAclararImagen = New ToolStripMenuItem()
        MenuOscurecerImagen = New ToolStripMenuItem()
        MenuRotar = New ToolStripMenuItem()
        MenuRotarHorizontalmente = New ToolStripMenuItem()
        MenuRotarVerticalmente = New ToolStripMenuItem()
        ToolStripMenuItem8 = New ToolStripSeparator()
        MenuRotacionArbitraria = New ToolStripMenuItem()
        ToolStripMenuItem14 = New ToolStripSeparator()
        MenuRotar180 = New ToolStripMenuItem()
        ToolStripMenuItem19 = New ToolStripSeparator()
        MenuRotar90Izquierda = New ToolStripMenuItem()
        MenuRotar90GradosDerecha = New ToolStripMenuItem()
        MenuPropiedadEspejo = New ToolStripMenuItem()
        MenuDuplicarSuperior = New ToolStripMenuItem()
        MenuDuplicarInferior = New ToolStripMenuItem()
        ToolStripMenuItem20 = New ToolStripSeparator()
        MenuDuplicarIzquierda = New ToolStripMenuItem()
        MenuDuplicarDerecha = New ToolStripMenuItem()
        MenuTamanoImagen = New ToolStripMenuItem()
        MenuCambiarTamano = New ToolStripMenuItem()
        MenuHacerZoom = New ToolStripMenuItem()
        VentanaToolStripMenuItem = New ToolStripMenuItem()
        MenuCrearMarco = New ToolStripMenuItem()
        ToolStripMenuItem32 = New ToolStripSeparator()
        MenuCrearSeparacionHorizontal = New ToolStripMenuItem()
        MenuCrearSeparacionVertical = New ToolStripMenuItem()
        MenuCrearSeparacionHorizontalYVertical = New ToolStripMenuItem()
        AyudaToolStripMenuItem = New ToolStripMenuItem()
        AcercaDeToolStripMenuItem = New ToolStripMenuItem()
        ImagenUsuario = New PictureBox()
        DialogoAbrirArchivo = New OpenFileDialog()
        DialogoAbrirCarpeta = New FolderBrowserDialog()
        GuardarArchivo = New SaveFileDialog()
        ToolStripMenuItem11 = New ToolStripSeparator()
        ImagenInicial = New PictureBox()
        PropiedadesImagen = New GroupBox()
        PropiedadPosicion = New Label()
        LabelPosición = New Label()
        PropiedadFileSizeLen = New Label()
        LabelFileSizeLen = New Label()
        PropiedadHSL = New Label()
        LabelHSL = New Label()
        PropiedadDeColor = New Label()
        LabelColorRGB = New Label()
        PropiedadAnchoYAlto = New Label()
        LabelAnchoYAlto = New Label()
        ImagenTemporal = New PictureBox()
        SubImagenUsuario = New PictureBox()
        DialogoColor = New ColorDialog()
        BlancoPredeterminado = New PictureBox()
        MenuGeneral.SuspendLayout()
        CType(ImagenUsuario, ComponentModel.ISupportInitialize).BeginInit()
        CType(ImagenInicial, ComponentModel.ISupportInitialize).BeginInit()
        PropiedadesImagen.SuspendLayout()
        CType(ImagenTemporal, ComponentModel.ISupportInitialize).BeginInit()
        CType(SubImagenUsuario, ComponentModel.ISupportInitialize).BeginInit()
        CType(BlancoPredeterminado, ComponentModel.ISupportInitialize).BeginInit()
        SuspendLayout()
        ' 
        ' MenuGeneral
        ' 
        MenuGeneral.ImageScalingSize = New Size(20, 20)
        MenuGeneral.Items.AddRange(New ToolStripItem() {MenuArchivo, MenuEditar, MenuHerramientas, MenuRotar, MenuPropiedadEspejo, MenuTamanoImagen, VentanaToolStripMenuItem, AyudaToolStripMenuItem})
        MenuGeneral.Location = New Point(0, 0)
        MenuGeneral.Name = "MenuGeneral"
        MenuGeneral.Size = New Size(770, 28)
        MenuGeneral.TabIndex = 0
        MenuGeneral.Text = "MenuStrip1"
        ' 
        ' MenuArchivo
        ' 
        MenuArchivo.DropDownItems.AddRange(New ToolStripItem() {MenuNuevaVentanaApp, ToolStripMenuItem34, MenuAbrirArchivo, MenuFusionSegundaImagen, ToolStripMenuItem9, MenuReabrirArchivo, ToolStripMenuItem35, MenuAbrirTodoBlanco, MenuAbrirTodoNegro, ToolStripMenuItem7, MenuAbrirDirectorio, ToolStripMenuItem1, MenuGuardar, MenuGuardarComo, ToolStripMenuItem4, MenuCerrarArchivo, ToolStripMenuItem5, MenuSalirPrograma})
        MenuArchivo.Image = My.Resources.Resources.All_Colors
        MenuArchivo.Name = "MenuArchivo"
        MenuArchivo.Size = New Size(93, 24)
        MenuArchivo.Text = "Archivo"
        ' 
        ' MenuNuevaVentanaApp
        ' 
        MenuNuevaVentanaApp.Name = "MenuNuevaVentanaApp"
        MenuNuevaVentanaApp.Size = New Size(486, 26)
        MenuNuevaVentanaApp.Text = "Nuevo Documento ( Abrir Nueva Ventana de la Aplicación )"
        ' 
        ' ToolStripMenuItem34
        ' 
        ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        ToolStripMenuItem34.Size = New Size(483, 6)
        ' 
        ' MenuAbrirArchivo
        ' 
        MenuAbrirArchivo.Name = "MenuAbrirArchivo"
        MenuAbrirArchivo.Size = New Size(486, 26)
        MenuAbrirArchivo.Text = "Abrir Archivo de Imagen ( GIF PNG JPG JPEG BMP )"
        ' 
        ' MenuFusionSegundaImagen
        ' 
        MenuFusionSegundaImagen.Name = "MenuFusionSegundaImagen"
        MenuFusionSegundaImagen.Size = New Size(486, 26)
        MenuFusionSegundaImagen.Text = "Fusionar con Segunda Imagen ( GIF PNG JPG JPEG BMP )"
        ' 
        ' ToolStripMenuItem9
        ' 
        ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        ToolStripMenuItem9.Size = New Size(483, 6)
        ' 
        ' MenuReabrirArchivo
        ' 
        MenuReabrirArchivo.Name = "MenuReabrirArchivo"
        MenuReabrirArchivo.Size = New Size(486, 26)
        MenuReabrirArchivo.Text = "Reabrir Archivo de Imagen"
        ' 
        ' ToolStripMenuItem35
        ' 
        ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        ToolStripMenuItem35.Size = New Size(483, 6)
        ' 
        ' MenuAbrirTodoBlanco
        ' 
        MenuAbrirTodoBlanco.Name = "MenuAbrirTodoBlanco"
        MenuAbrirTodoBlanco.Size = New Size(486, 26)
        MenuAbrirTodoBlanco.Text = "Convertir Todo a Blanco"
        ' 
        ' MenuAbrirTodoNegro
        ' 
        MenuAbrirTodoNegro.Name = "MenuAbrirTodoNegro"
        MenuAbrirTodoNegro.Size = New Size(486, 26)
        MenuAbrirTodoNegro.Text = "Convertir Todo a Negro"
        ' 
        ' ToolStripMenuItem7
        ' 
        ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        ToolStripMenuItem7.Size = New Size(483, 6)
        ' 
        ' MenuAbrirDirectorio
        ' 
        MenuAbrirDirectorio.Name = "MenuAbrirDirectorio"
        MenuAbrirDirectorio.Size = New Size(486, 26)
        MenuAbrirDirectorio.Text = "Abrir Directorio Para Mosaico de Imágenes"
        ' 
        ' ToolStripMenuItem1
        ' 
        ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        ToolStripMenuItem1.Size = New Size(483, 6)
        ' 
        ' MenuGuardar
        ' 
        MenuGuardar.Enabled = False
        MenuGuardar.Name = "MenuGuardar"
        MenuGuardar.Size = New Size(486, 26)
        MenuGuardar.Text = "Guardar"
        ' 
        ' MenuGuardarComo
        ' 
        MenuGuardarComo.Name = "MenuGuardarComo"
        MenuGuardarComo.Size = New Size(486, 26)
        MenuGuardarComo.Text = "Guardar Como..."
        ' 
        ' ToolStripMenuItem4
        ' 
        ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        ToolStripMenuItem4.Size = New Size(483, 6)
        ' 
        ' MenuCerrarArchivo
        ' 
        MenuCerrarArchivo.Name = "MenuCerrarArchivo"
        MenuCerrarArchivo.Size = New Size(486, 26)
        MenuCerrarArchivo.Text = "Cerrar Archivo de Imagen"
        ' 
        ' ToolStripMenuItem5
        ' 
        ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        ToolStripMenuItem5.Size = New Size(483, 6)
        ' 
        ' MenuSalirPrograma
        ' 
        MenuSalirPrograma.Name = "MenuSalirPrograma"
        MenuSalirPrograma.Size = New Size(486, 26)
        MenuSalirPrograma.Text = "Salir del Programa"
        ' 
        ' MenuEditar
        ' 
        MenuEditar.DropDownItems.AddRange(New ToolStripItem() {MenuAbrirPaint, MenuAbrirconPaint, ToolStripMenuItem13, MenuCortar, MenuCopiar, MenuPegar})
        MenuEditar.Name = "MenuEditar"
        MenuEditar.Size = New Size(62, 24)
        MenuEditar.Text = "Editar"
        ' 
        ' MenuAbrirPaint
        ' 
        MenuAbrirPaint.Name = "MenuAbrirPaint"
        MenuAbrirPaint.Size = New Size(316, 26)
        MenuAbrirPaint.Text = "Abrir Microsoft Paint"
        ' 
        ' MenuAbrirconPaint
        ' 
        MenuAbrirconPaint.Name = "MenuAbrirconPaint"
        MenuAbrirconPaint.Size = New Size(316, 26)
        MenuAbrirconPaint.Text = "Editar Imagen con Microsoft Paint"
        ' 
        ' ToolStripMenuItem13
        ' 
        ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        ToolStripMenuItem13.Size = New Size(313, 6)
        ' 
        ' MenuCortar
        ' 
        MenuCortar.Enabled = False
        MenuCortar.Name = "MenuCortar"
        MenuCortar.Size = New Size(316, 26)
        MenuCortar.Text = "Cortar"
        ' 
        ' MenuCopiar
        ' 
        MenuCopiar.Name = "MenuCopiar"
        MenuCopiar.Size = New Size(316, 26)
        MenuCopiar.Text = "Copiar Imagen"
        ' 
        ' MenuPegar
        ' 
        MenuPegar.Name = "MenuPegar"
        MenuPegar.Size = New Size(316, 26)
        MenuPegar.Text = "Pegar Imagen"
        ' 
        ' MenuHerramientas
        ' 
        MenuHerramientas.DropDownItems.AddRange(New ToolStripItem() {MenuConvertirEscalaGrisesGeneral, ToolStripMenuItem10, MenuEfectos, ToolStripMenuItem21, MenuSubstituirGrises, ToolStripMenuItem17, MenuRealzarColores, ToolStripMenuItem27, MenuColorizacionEspecial, ColorizarGrisesEspecial, MenuColorizacion, MenuConvertirEscalaDeGrisesEnColor, ToolStripMenuItem6, MenuCambiarValoresHSL, MenuBalancedeColores, ToolStripMenuItem15, MenuFusionDe2Imagenes, ToolStripMenuItem16, MenuAclararImagen, MenuOscurecerImagen})
        MenuHerramientas.Name = "MenuHerramientas"
        MenuHerramientas.Size = New Size(112, 24)
        MenuHerramientas.Text = "Herramientas"
        ' 
        ' MenuConvertirEscalaGrisesGeneral
        ' 
        MenuConvertirEscalaGrisesGeneral.DropDownItems.AddRange(New ToolStripItem() {MenuGrisRealCompresion, ToolStripMenuItem37, MenuGrisStandarPol, ToolStripMenuItem36, MenuConvertirGrisesEstandar, ToolStripMenuItem22, MenuIluminaciónRGB33, ToolStripMenuItem28, MenuConvertirAGrisesInicioAzul, ToolStripMenuItem29, MenuGrisesDesdeTonoHSL, ToolStripMenuItem24, MenuEspecialBGRMetodoPol})
        MenuConvertirEscalaGrisesGeneral.Name = "MenuConvertirEscalaGrisesGeneral"
        MenuConvertirEscalaGrisesGeneral.Size = New Size(466, 26)
        MenuConvertirEscalaGrisesGeneral.Text = "Convertir a Escala de Grises"
        ' 
        ' MenuGrisRealCompresion
        ' 
        MenuGrisRealCompresion.Name = "MenuGrisRealCompresion"
        MenuGrisRealCompresion.Size = New Size(368, 26)
        MenuGrisRealCompresion.Text = "Darle el Entrelazado de Nilo 45% 30% 15%"
        ' 
        ' ToolStripMenuItem37
        ' 
        ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        ToolStripMenuItem37.Size = New Size(365, 6)
        ' 
        ' MenuGrisStandarPol
        ' 
        MenuGrisStandarPol.Name = "MenuGrisStandarPol"
        MenuGrisStandarPol.Size = New Size(368, 26)
        MenuGrisStandarPol.Text = "RGB Entrelazado Estandar 29% 58% 11%"
        ' 
        ' ToolStripMenuItem36
        ' 
        ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        ToolStripMenuItem36.Size = New Size(365, 6)
        ' 
        ' MenuConvertirGrisesEstandar
        ' 
        MenuConvertirGrisesEstandar.Name = "MenuConvertirGrisesEstandar"
        MenuConvertirGrisesEstandar.Size = New Size(368, 26)
        MenuConvertirGrisesEstandar.Text = "Standar RGB 29%58%11% Entrelazado"
        MenuConvertirGrisesEstandar.Visible = False
        ' 
        ' ToolStripMenuItem22
        ' 
        ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        ToolStripMenuItem22.Size = New Size(365, 6)
        ToolStripMenuItem22.Visible = False
        ' 
        ' MenuIluminaciónRGB33
        ' 
        MenuIluminaciónRGB33.Name = "MenuIluminaciónRGB33"
        MenuIluminaciónRGB33.Size = New Size(368, 26)
        MenuIluminaciónRGB33.Text = "Desde Iluminación RGB 33%33%33%"
        MenuIluminaciónRGB33.Visible = False
        ' 
        ' ToolStripMenuItem28
        ' 
        ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        ToolStripMenuItem28.Size = New Size(365, 6)
        ToolStripMenuItem28.Visible = False
        ' 
        ' MenuConvertirAGrisesInicioAzul
        ' 
        MenuConvertirAGrisesInicioAzul.Name = "MenuConvertirAGrisesInicioAzul"
        MenuConvertirAGrisesInicioAzul.Size = New Size(368, 26)
        MenuConvertirAGrisesInicioAzul.Text = "Formato BRG 256 Colores con 256 Grises"
        ' 
        ' ToolStripMenuItem29
        ' 
        ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        ToolStripMenuItem29.Size = New Size(365, 6)
        ToolStripMenuItem29.Visible = False
        ' 
        ' MenuGrisesDesdeTonoHSL
        ' 
        MenuGrisesDesdeTonoHSL.Name = "MenuGrisesDesdeTonoHSL"
        MenuGrisesDesdeTonoHSL.Size = New Size(368, 26)
        MenuGrisesDesdeTonoHSL.Text = "Quitar Saturación al Color con HSL"
        MenuGrisesDesdeTonoHSL.Visible = False
        ' 
        ' ToolStripMenuItem24
        ' 
        ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        ToolStripMenuItem24.Size = New Size(365, 6)
        ToolStripMenuItem24.Visible = False
        ' 
        ' MenuEspecialBGRMetodoPol
        ' 
        MenuEspecialBGRMetodoPol.Name = "MenuEspecialBGRMetodoPol"
        MenuEspecialBGRMetodoPol.Size = New Size(368, 26)
        MenuEspecialBGRMetodoPol.Text = "Especial BGR ( Método Nilo )"
        MenuEspecialBGRMetodoPol.Visible = False
        ' 
        ' ToolStripMenuItem10
        ' 
        ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        ToolStripMenuItem10.Size = New Size(463, 6)
        ' 
        ' MenuEfectos
        ' 
        MenuEfectos.DropDownItems.AddRange(New ToolStripItem() {MenuEfectoNegativo, ToolStripMenuItem26, MenuMonoCromo, ToolStripMenuItem33, MenuFotoCopiaBlancosyNegros, ToolStripSeparator1, MenuEfectoFotoCopia, ToolStripMenuItem31, MenuEfectoFotoSepia, ToolStripMenuItem2, MenuDistorsiónDeImagen, ToolStripMenuItem12, MenuImagenPasion, ToolStripMenuItem18, MenuImagenSelvatica, ToolStripMenuItem3, MenuDegradadoDelColor, ToolStripMenuItem25})
        MenuEfectos.Name = "MenuEfectos"
        MenuEfectos.Size = New Size(466, 26)
        MenuEfectos.Text = "Efectos"
        ' 
        ' MenuEfectoNegativo
        ' 
        MenuEfectoNegativo.Name = "MenuEfectoNegativo"
        MenuEfectoNegativo.Size = New Size(423, 26)
        MenuEfectoNegativo.Text = "Negativo"
        ' 
        ' ToolStripMenuItem26
        ' 
        ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        ToolStripMenuItem26.Size = New Size(420, 6)
        ' 
        ' MenuMonoCromo
        ' 
        MenuMonoCromo.Name = "MenuMonoCromo"
        MenuMonoCromo.Size = New Size(423, 26)
        MenuMonoCromo.Text = "TV Analógico de Plasma"
        ' 
        ' ToolStripMenuItem33
        ' 
        ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        ToolStripMenuItem33.Size = New Size(420, 6)
        ' 
        ' MenuFotoCopiaBlancosyNegros
        ' 
        MenuFotoCopiaBlancosyNegros.Name = "MenuFotoCopiaBlancosyNegros"
        MenuFotoCopiaBlancosyNegros.Size = New Size(423, 26)
        MenuFotoCopiaBlancosyNegros.Text = "Foto Copia Blanco y Negro (Quita Color)"
        ' 
        ' ToolStripSeparator1
        ' 
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New Size(420, 6)
        ' 
        ' MenuEfectoFotoCopia
        ' 
        MenuEfectoFotoCopia.Name = "MenuEfectoFotoCopia"
        MenuEfectoFotoCopia.Size = New Size(423, 26)
        MenuEfectoFotoCopia.Text = "Foto Copia a Color (Quita Color Añadiendo Brillo)"
        ' 
        ' ToolStripMenuItem31
        ' 
        ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        ToolStripMenuItem31.Size = New Size(420, 6)
        ' 
        ' MenuEfectoFotoSepia
        ' 
        MenuEfectoFotoSepia.Name = "MenuEfectoFotoSepia"
        MenuEfectoFotoSepia.Size = New Size(423, 26)
        MenuEfectoFotoSepia.Text = "Luz de la Imagen en Sepia (Amarillo)"
        ' 
        ' ToolStripMenuItem2
        ' 
        ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        ToolStripMenuItem2.Size = New Size(420, 6)
        ' 
        ' MenuDistorsiónDeImagen
        ' 
        MenuDistorsiónDeImagen.Name = "MenuDistorsiónDeImagen"
        MenuDistorsiónDeImagen.Size = New Size(423, 26)
        MenuDistorsiónDeImagen.Text = "Luz de la Imagen Nocturna (Azul)"
        ' 
        ' ToolStripMenuItem12
        ' 
        ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        ToolStripMenuItem12.Size = New Size(420, 6)
        ' 
        ' MenuImagenPasion
        ' 
        MenuImagenPasion.Name = "MenuImagenPasion"
        MenuImagenPasion.Size = New Size(423, 26)
        MenuImagenPasion.Text = "Luz de la Imagen Pasión (Rojo)"
        ' 
        ' ToolStripMenuItem18
        ' 
        ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        ToolStripMenuItem18.Size = New Size(420, 6)
        ' 
        ' MenuImagenSelvatica
        ' 
        MenuImagenSelvatica.Name = "MenuImagenSelvatica"
        MenuImagenSelvatica.Size = New Size(423, 26)
        MenuImagenSelvatica.Text = "Luz de la Imagen Selvatica (Verde)"
        ' 
        ' ToolStripMenuItem3
        ' 
        ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        ToolStripMenuItem3.Size = New Size(420, 6)
        ' 
        ' MenuDegradadoDelColor
        ' 
        MenuDegradadoDelColor.Name = "MenuDegradadoDelColor"
        MenuDegradadoDelColor.Size = New Size(423, 26)
        MenuDegradadoDelColor.Text = "Degradado del Color (Quita Color)"
        ' 
        ' ToolStripMenuItem25
        ' 
        ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        ToolStripMenuItem25.Size = New Size(420, 6)
        ' 
        ' ToolStripMenuItem21
        ' 
        ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        ToolStripMenuItem21.Size = New Size(463, 6)
        ' 
        ' MenuSubstituirGrises
        ' 
        MenuSubstituirGrises.DropDownItems.AddRange(New ToolStripItem() {MenuTodoAEscalaDeGrisesMenos1Color, MenuUnColorAEscalaDeGrises, MenuAislamientoDeColorPorBlanco})
        MenuSubstituirGrises.Name = "MenuSubstituirGrises"
        MenuSubstituirGrises.Size = New Size(466, 26)
        MenuSubstituirGrises.Text = "Substituir y Aislar Colores"
        ' 
        ' MenuTodoAEscalaDeGrisesMenos1Color
        ' 
        MenuTodoAEscalaDeGrisesMenos1Color.Name = "MenuTodoAEscalaDeGrisesMenos1Color"
        MenuTodoAEscalaDeGrisesMenos1Color.Size = New Size(347, 26)
        MenuTodoAEscalaDeGrisesMenos1Color.Text = "Todo a Escala de Grises Menos 1 Color"
        ' 
        ' MenuUnColorAEscalaDeGrises
        ' 
        MenuUnColorAEscalaDeGrises.Name = "MenuUnColorAEscalaDeGrises"
        MenuUnColorAEscalaDeGrises.Size = New Size(347, 26)
        MenuUnColorAEscalaDeGrises.Text = "1 Color a Escala de Grises"
        ' 
        ' MenuAislamientoDeColorPorBlanco
        ' 
        MenuAislamientoDeColorPorBlanco.Name = "MenuAislamientoDeColorPorBlanco"
        MenuAislamientoDeColorPorBlanco.Size = New Size(347, 26)
        MenuAislamientoDeColorPorBlanco.Text = "Aislamiento de 1 Color Por Blanco"
        ' 
        ' ToolStripMenuItem17
        ' 
        ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        ToolStripMenuItem17.Size = New Size(463, 6)
        ' 
        ' MenuRealzarColores
        ' 
        MenuRealzarColores.Name = "MenuRealzarColores"
        MenuRealzarColores.Size = New Size(466, 26)
        MenuRealzarColores.Text = "Realzar Colores"
        ' 
        ' ToolStripMenuItem27
        ' 
        ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        ToolStripMenuItem27.Size = New Size(463, 6)
        ' 
        ' MenuColorizacionEspecial
        ' 
        MenuColorizacionEspecial.Name = "MenuColorizacionEspecial"
        MenuColorizacionEspecial.Size = New Size(466, 26)
        MenuColorizacionEspecial.Text = "Colorización Por Defecto ( Automática )"
        ' 
        ' ColorizarGrisesEspecial
        ' 
        ColorizarGrisesEspecial.Name = "ColorizarGrisesEspecial"
        ColorizarGrisesEspecial.Size = New Size(466, 26)
        ColorizarGrisesEspecial.Text = "Colorización Natural Por Brillo ( Automática )"
        ColorizarGrisesEspecial.Visible = False
        ' 
        ' MenuColorizacion
        ' 
        MenuColorizacion.DropDownItems.AddRange(New ToolStripItem() {Menu8Colores, ToolStripMenuItem38, Menu4Colores, Menu2Colores, ToolStripMenuItem30, MenuSoloTono})
        MenuColorizacion.Name = "MenuColorizacion"
        MenuColorizacion.Size = New Size(466, 26)
        MenuColorizacion.Text = "Colorización Real Estandar ( Automática )"
        ' 
        ' Menu8Colores
        ' 
        Menu8Colores.Name = "Menu8Colores"
        Menu8Colores.Size = New Size(393, 26)
        Menu8Colores.Text = "Colorización BRG con HSL Real Desde Azul"
        ' 
        ' ToolStripMenuItem38
        ' 
        ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        ToolStripMenuItem38.Size = New Size(390, 6)
        ' 
        ' Menu4Colores
        ' 
        Menu4Colores.Name = "Menu4Colores"
        Menu4Colores.Size = New Size(393, 26)
        Menu4Colores.Text = "Colorización RGB con HSL Entrelazado de Nilo"
        ' 
        ' Menu2Colores
        ' 
        Menu2Colores.Name = "Menu2Colores"
        Menu2Colores.Size = New Size(393, 26)
        Menu2Colores.Text = "2 Colores"
        Menu2Colores.Visible = False
        ' 
        ' ToolStripMenuItem30
        ' 
        ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        ToolStripMenuItem30.Size = New Size(390, 6)
        ' 
        ' MenuSoloTono
        ' 
        MenuSoloTono.Name = "MenuSoloTono"
        MenuSoloTono.Size = New Size(393, 26)
        MenuSoloTono.Text = "Colorización Real Sólo Tono Desde Azul"
        ' 
        ' MenuConvertirEscalaDeGrisesEnColor
        ' 
        MenuConvertirEscalaDeGrisesEnColor.Name = "MenuConvertirEscalaDeGrisesEnColor"
        MenuConvertirEscalaDeGrisesEnColor.Size = New Size(466, 26)
        MenuConvertirEscalaDeGrisesEnColor.Text = "Colorización Personalizada ( Filtro Colorización Manual )"
        ' 
        ' ToolStripMenuItem6
        ' 
        ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        ToolStripMenuItem6.Size = New Size(463, 6)
        ' 
        ' MenuCambiarValoresHSL
        ' 
        MenuCambiarValoresHSL.Name = "MenuCambiarValoresHSL"
        MenuCambiarValoresHSL.Size = New Size(466, 26)
        MenuCambiarValoresHSL.Text = "Cambiar Valores HSL ( Tono, Saturación y Luminosidad )"
        ' 
        ' MenuBalancedeColores
        ' 
        MenuBalancedeColores.Name = "MenuBalancedeColores"
        MenuBalancedeColores.Size = New Size(466, 26)
        MenuBalancedeColores.Text = "Balanceado del Color"
        ' 
        ' ToolStripMenuItem15
        ' 
        ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        ToolStripMenuItem15.Size = New Size(463, 6)
        ' 
        ' MenuFusionDe2Imagenes
        ' 
        MenuFusionDe2Imagenes.Name = "MenuFusionDe2Imagenes"
        MenuFusionDe2Imagenes.Size = New Size(466, 26)
        MenuFusionDe2Imagenes.Text = "Fusión con Segunda Imagen"
        ' 
        ' ToolStripMenuItem16
        ' 
        ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        ToolStripMenuItem16.Size = New Size(463, 6)
        ' 
        ' MenuAclararImagen
        ' 
        MenuAclararImagen.Name = "MenuAclararImagen"
        MenuAclararImagen.Size = New Size(466, 26)
        MenuAclararImagen.Text = "Aclarar Imagen"
        ' 
        ' MenuOscurecerImagen
        ' 
        MenuOscurecerImagen.Name = "MenuOscurecerImagen"
        MenuOscurecerImagen.Size = New Size(466, 26)
        MenuOscurecerImagen.Text = "Oscurecer Imagen"
        ' 
        ' MenuRotar
        ' 
        MenuRotar.DropDownItems.AddRange(New ToolStripItem() {MenuRotarHorizontalmente, MenuRotarVerticalmente, ToolStripMenuItem8, MenuRotacionArbitraria, ToolStripMenuItem14, MenuRotar180, ToolStripMenuItem19, MenuRotar90Izquierda, MenuRotar90GradosDerecha})
        MenuRotar.Name = "MenuRotar"
        MenuRotar.Size = New Size(59, 24)
        MenuRotar.Text = "Rotar"
        ' 
        ' MenuRotarHorizontalmente
        ' 
        MenuRotarHorizontalmente.Name = "MenuRotarHorizontalmente"
        MenuRotarHorizontalmente.Size = New Size(305, 26)
        MenuRotarHorizontalmente.Text = "Rotar Horizontalmente"
        ' 
        ' MenuRotarVerticalmente
        ' 
        MenuRotarVerticalmente.Name = "MenuRotarVerticalmente"
        MenuRotarVerticalmente.Size = New Size(305, 26)
        MenuRotarVerticalmente.Text = "Rotar Verticalmente"
        ' 
        ' ToolStripMenuItem8
        ' 
        ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        ToolStripMenuItem8.Size = New Size(302, 6)
        ' 
        ' MenuRotacionArbitraria
        ' 
        MenuRotacionArbitraria.Name = "MenuRotacionArbitraria"
        MenuRotacionArbitraria.Size = New Size(305, 26)
        MenuRotacionArbitraria.Text = "Rotación Arbitraria Centralizada"
        ' 
        ' ToolStripMenuItem14
        ' 
        ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        ToolStripMenuItem14.Size = New Size(302, 6)
        ' 
        ' MenuRotar180
        ' 
        MenuRotar180.Name = "MenuRotar180"
        MenuRotar180.Size = New Size(305, 26)
        MenuRotar180.Text = "Rotar 180 Grados"
        ' 
        ' ToolStripMenuItem19
        ' 
        ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        ToolStripMenuItem19.Size = New Size(302, 6)
        ' 
        ' MenuRotar90Izquierda
        ' 
        MenuRotar90Izquierda.Name = "MenuRotar90Izquierda"
        MenuRotar90Izquierda.Size = New Size(305, 26)
        MenuRotar90Izquierda.Text = "Rotra 90 Grados Izquierda"
        ' 
        ' MenuRotar90GradosDerecha
        ' 
        MenuRotar90GradosDerecha.Name = "MenuRotar90GradosDerecha"
        MenuRotar90GradosDerecha.Size = New Size(305, 26)
        MenuRotar90GradosDerecha.Text = "Rotar 90 Grados Derecha"
        ' 
        ' MenuPropiedadEspejo
        ' 
        MenuPropiedadEspejo.DropDownItems.AddRange(New ToolStripItem() {MenuDuplicarSuperior, MenuDuplicarInferior, ToolStripMenuItem20, MenuDuplicarIzquierda, MenuDuplicarDerecha})
        MenuPropiedadEspejo.Name = "MenuPropiedadEspejo"
        MenuPropiedadEspejo.Size = New Size(67, 24)
        MenuPropiedadEspejo.Text = "Espejo"
        ' 
        ' MenuDuplicarSuperior
        ' 
        MenuDuplicarSuperior.Name = "MenuDuplicarSuperior"
        MenuDuplicarSuperior.Size = New Size(257, 26)
        MenuDuplicarSuperior.Text = "Duplicar Mitad Superior"
        ' 
        ' MenuDuplicarInferior
        ' 
        MenuDuplicarInferior.Name = "MenuDuplicarInferior"
        MenuDuplicarInferior.Size = New Size(257, 26)
        MenuDuplicarInferior.Text = "Duplicar Mitad Inferior"
        ' 
        ' ToolStripMenuItem20
        ' 
        ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        ToolStripMenuItem20.Size = New Size(254, 6)
        ' 
        ' MenuDuplicarIzquierda
        ' 
        MenuDuplicarIzquierda.Name = "MenuDuplicarIzquierda"
        MenuDuplicarIzquierda.Size = New Size(257, 26)
        MenuDuplicarIzquierda.Text = "Duplicar Mitad Izquierda"
        ' 
        ' MenuDuplicarDerecha
        ' 
        MenuDuplicarDerecha.Name = "MenuDuplicarDerecha"
        MenuDuplicarDerecha.Size = New Size(257, 26)
        MenuDuplicarDerecha.Text = "Duplicar Mitad Derecha"
        ' 
        ' MenuTamanoImagen
        ' 
        MenuTamanoImagen.DropDownItems.AddRange(New ToolStripItem() {MenuCambiarTamano, MenuHacerZoom})
        MenuTamanoImagen.Name = "MenuTamanoImagen"
        MenuTamanoImagen.Size = New Size(75, 24)
        MenuTamanoImagen.Text = "Tamaño"
        ' 
        ' MenuCambiarTamano
        ' 
        MenuCambiarTamano.Name = "MenuCambiarTamano"
        MenuCambiarTamano.Size = New Size(368, 26)
        MenuCambiarTamano.Text = "Cambiar Tamaño"
        ' 
        ' MenuHacerZoom
        ' 
        MenuHacerZoom.Name = "MenuHacerZoom"
        MenuHacerZoom.Size = New Size(368, 26)
        MenuHacerZoom.Text = "Hacer Zoom (Acercar o Alejar del Centro)"
        ' 
        ' VentanaToolStripMenuItem
        ' 
        VentanaToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {MenuCrearMarco, ToolStripMenuItem32, MenuCrearSeparacionHorizontal, MenuCrearSeparacionVertical, MenuCrearSeparacionHorizontalYVertical})
        VentanaToolStripMenuItem.Name = "VentanaToolStripMenuItem"
        VentanaToolStripMenuItem.Size = New Size(76, 24)
        VentanaToolStripMenuItem.Text = "Ventana"
        ' 
        ' MenuCrearMarco
        ' 
        MenuCrearMarco.Name = "MenuCrearMarco"
        MenuCrearMarco.Size = New Size(507, 26)
        MenuCrearMarco.Text = "Crear Marco"
        ' 
        ' ToolStripMenuItem32
        ' 
        ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        ToolStripMenuItem32.Size = New Size(504, 6)
        ' 
        ' MenuCrearSeparacionHorizontal
        ' 
        MenuCrearSeparacionHorizontal.Name = "MenuCrearSeparacionHorizontal"
        MenuCrearSeparacionHorizontal.Size = New Size(507, 26)
        MenuCrearSeparacionHorizontal.Text = "Crear Línea de Separación Horizontal ( Dividir en 2 )"
        ' 
        ' MenuCrearSeparacionVertical
        ' 
        MenuCrearSeparacionVertical.Name = "MenuCrearSeparacionVertical"
        MenuCrearSeparacionVertical.Size = New Size(507, 26)
        MenuCrearSeparacionVertical.Text = "Crear Línea de Separación Vertical ( Dividir en 2 )"
        ' 
        ' MenuCrearSeparacionHorizontalYVertical
        ' 
        MenuCrearSeparacionHorizontalYVertical.Name = "MenuCrearSeparacionHorizontalYVertical"
        MenuCrearSeparacionHorizontalYVertical.Size = New Size(507, 26)
        MenuCrearSeparacionHorizontalYVertical.Text = "Crear Líneas de Separación Horizontal y Vertical ( Dividir en 4 )"
        ' 
        ' AyudaToolStripMenuItem
        ' 
        AyudaToolStripMenuItem.DropDownItems.AddRange(New ToolStripItem() {AcercaDeToolStripMenuItem})
        AyudaToolStripMenuItem.Name = "AyudaToolStripMenuItem"
        AyudaToolStripMenuItem.Size = New Size(65, 24)
        AyudaToolStripMenuItem.Text = "Ayuda"
        ' 
        ' AcercaDeToolStripMenuItem
        ' 
        AcercaDeToolStripMenuItem.Name = "AcercaDeToolStripMenuItem"
        AcercaDeToolStripMenuItem.Size = New Size(171, 26)
        AcercaDeToolStripMenuItem.Text = "Acerca de ..."
        ' 
        ' ImagenUsuario
        ' 
        ImagenUsuario.Image = My.Resources.Resources.All_Colors
        ImagenUsuario.Location = New Point(192, 31)
        ImagenUsuario.Name = "ImagenUsuario"
        ImagenUsuario.Size = New Size(169, 141)
        ImagenUsuario.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenUsuario.TabIndex = 1
        ImagenUsuario.TabStop = False
        ' 
        ' DialogoAbrirArchivo
        ' 
        DialogoAbrirArchivo.FileName = "Imagen"
        DialogoAbrirArchivo.Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp|Archivo de Imagen |*.png|Archivo de Imagen |*.gif"
        DialogoAbrirArchivo.RestoreDirectory = True
        DialogoAbrirArchivo.Title = "Abrir Archivo"
        ' 
        ' GuardarArchivo
        ' 
        GuardarArchivo.Filter = "Archivo de Imagen |*.jpg|Archivo de Imagen |*.jpeg|Archivo de Imagen |*.bmp|Archivo de Imagen |*.png|Archivo de Imagen |*.gif"
        GuardarArchivo.RestoreDirectory = True
        ' 
        ' ToolStripMenuItem11
        ' 
        ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        ToolStripMenuItem11.Size = New Size(6, 6)
        ' 
        ' ImagenInicial
        ' 
        ImagenInicial.Image = My.Resources.Resources.All_Colors
        ImagenInicial.Location = New Point(367, 31)
        ImagenInicial.Name = "ImagenInicial"
        ImagenInicial.Size = New Size(152, 141)
        ImagenInicial.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenInicial.TabIndex = 2
        ImagenInicial.TabStop = False
        ImagenInicial.Visible = False
        ' 
        ' PropiedadesImagen
        ' 
        PropiedadesImagen.Controls.Add(PropiedadPosicion)
        PropiedadesImagen.Controls.Add(LabelPosición)
        PropiedadesImagen.Controls.Add(PropiedadFileSizeLen)
        PropiedadesImagen.Controls.Add(LabelFileSizeLen)
        PropiedadesImagen.Controls.Add(PropiedadHSL)
        PropiedadesImagen.Controls.Add(LabelHSL)
        PropiedadesImagen.Controls.Add(PropiedadDeColor)
        PropiedadesImagen.Controls.Add(LabelColorRGB)
        PropiedadesImagen.Controls.Add(PropiedadAnchoYAlto)
        PropiedadesImagen.Controls.Add(LabelAnchoYAlto)
        PropiedadesImagen.ForeColor = Color.FromArgb(CByte(0), CByte(64), CByte(0))
        PropiedadesImagen.Location = New Point(0, 31)
        PropiedadesImagen.Name = "PropiedadesImagen"
        PropiedadesImagen.Size = New Size(168, 429)
        PropiedadesImagen.TabIndex = 3
        PropiedadesImagen.TabStop = False
        PropiedadesImagen.Text = "Propiedades"
        ' 
        ' PropiedadPosicion
        ' 
        PropiedadPosicion.ForeColor = Color.Red
        PropiedadPosicion.Location = New Point(6, 95)
        PropiedadPosicion.Name = "PropiedadPosicion"
        PropiedadPosicion.Size = New Size(156, 27)
        PropiedadPosicion.TabIndex = 11
        PropiedadPosicion.Text = "0x0"
        PropiedadPosicion.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LabelPosición
        ' 
        LabelPosición.AutoSize = True
        LabelPosición.ForeColor = Color.Blue
        LabelPosición.Location = New Point(7, 73)
        LabelPosición.Name = "LabelPosición"
        LabelPosición.Size = New Size(98, 20)
        LabelPosición.TabIndex = 10
        LabelPosición.Text = "Posición Pixel"
        ' 
        ' PropiedadFileSizeLen
        ' 
        PropiedadFileSizeLen.ForeColor = Color.Red
        PropiedadFileSizeLen.Location = New Point(6, 354)
        PropiedadFileSizeLen.Name = "PropiedadFileSizeLen"
        PropiedadFileSizeLen.Size = New Size(156, 52)
        PropiedadFileSizeLen.TabIndex = 9
        PropiedadFileSizeLen.Text = "0 Bytes"
        PropiedadFileSizeLen.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LabelFileSizeLen
        ' 
        LabelFileSizeLen.AutoSize = True
        LabelFileSizeLen.ForeColor = Color.Blue
        LabelFileSizeLen.Location = New Point(6, 334)
        LabelFileSizeLen.Name = "LabelFileSizeLen"
        LabelFileSizeLen.Size = New Size(122, 20)
        LabelFileSizeLen.TabIndex = 8
        LabelFileSizeLen.Text = "Tamaño en Disco"
        ' 
        ' PropiedadHSL
        ' 
        PropiedadHSL.ForeColor = Color.Red
        PropiedadHSL.Location = New Point(7, 144)
        PropiedadHSL.Name = "PropiedadHSL"
        PropiedadHSL.Size = New Size(155, 108)
        PropiedadHSL.TabIndex = 7
        PropiedadHSL.Text = "Tono: 0" & vbCrLf & "Iluminación: " & vbCrLf & "0" & vbCrLf & "Saturación: " & vbCrLf & "0"
        PropiedadHSL.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LabelHSL
        ' 
        LabelHSL.AutoSize = True
        LabelHSL.ForeColor = Color.Blue
        LabelHSL.Location = New Point(7, 122)
        LabelHSL.Name = "LabelHSL"
        LabelHSL.Size = New Size(70, 20)
        LabelHSL.TabIndex = 6
        LabelHSL.Text = "Pixel HSL"
        LabelHSL.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' PropiedadDeColor
        ' 
        PropiedadDeColor.ForeColor = Color.Red
        PropiedadDeColor.Location = New Point(7, 274)
        PropiedadDeColor.Name = "PropiedadDeColor"
        PropiedadDeColor.Size = New Size(155, 55)
        PropiedadDeColor.TabIndex = 3
        PropiedadDeColor.Text = "RGB: 0x0x0" & vbCrLf & "Gris: 0"
        PropiedadDeColor.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LabelColorRGB
        ' 
        LabelColorRGB.AutoSize = True
        LabelColorRGB.ForeColor = Color.Blue
        LabelColorRGB.Location = New Point(5, 252)
        LabelColorRGB.Name = "LabelColorRGB"
        LabelColorRGB.Size = New Size(72, 20)
        LabelColorRGB.TabIndex = 2
        LabelColorRGB.Text = "Pixel RGB"
        ' 
        ' PropiedadAnchoYAlto
        ' 
        PropiedadAnchoYAlto.ForeColor = Color.Red
        PropiedadAnchoYAlto.Location = New Point(6, 45)
        PropiedadAnchoYAlto.Name = "PropiedadAnchoYAlto"
        PropiedadAnchoYAlto.Size = New Size(156, 27)
        PropiedadAnchoYAlto.TabIndex = 1
        PropiedadAnchoYAlto.Text = "0x0"
        PropiedadAnchoYAlto.TextAlign = ContentAlignment.MiddleCenter
        ' 
        ' LabelAnchoYAlto
        ' 
        LabelAnchoYAlto.AutoSize = True
        LabelAnchoYAlto.ForeColor = Color.Blue
        LabelAnchoYAlto.Location = New Point(7, 23)
        LabelAnchoYAlto.Name = "LabelAnchoYAlto"
        LabelAnchoYAlto.Size = New Size(94, 20)
        LabelAnchoYAlto.TabIndex = 0
        LabelAnchoYAlto.Text = "Ancho y Alto"
        ' 
        ' ImagenTemporal
        ' 
        ImagenTemporal.Image = My.Resources.Resources.All_Colors
        ImagenTemporal.Location = New Point(192, 203)
        ImagenTemporal.Name = "ImagenTemporal"
        ImagenTemporal.Size = New Size(169, 171)
        ImagenTemporal.SizeMode = PictureBoxSizeMode.StretchImage
        ImagenTemporal.TabIndex = 4
        ImagenTemporal.TabStop = False
        ImagenTemporal.Visible = False
        ' 
        ' SubImagenUsuario
        ' 
        SubImagenUsuario.Image = My.Resources.Resources.All_Colors
        SubImagenUsuario.Location = New Point(367, 203)
        SubImagenUsuario.Name = "SubImagenUsuario"
        SubImagenUsuario.Size = New Size(152, 171)
        SubImagenUsuario.SizeMode = PictureBoxSizeMode.StretchImage
        SubImagenUsuario.TabIndex = 5
        SubImagenUsuario.TabStop = False
        SubImagenUsuario.Visible = False
        ' 
        ' DialogoColor
        ' 
        DialogoColor.FullOpen = True
        ' 
        ' BlancoPredeterminado
        ' 
        BlancoPredeterminado.Image = CType(resources.GetObject("BlancoPredeterminado.Image"), Image)
        BlancoPredeterminado.Location = New Point(558, 32)
        BlancoPredeterminado.Name = "BlancoPredeterminado"
        BlancoPredeterminado.Size = New Size(169, 141)
        BlancoPredeterminado.SizeMode = PictureBoxSizeMode.StretchImage
        BlancoPredeterminado.TabIndex = 6
        BlancoPredeterminado.TabStop = False
        BlancoPredeterminado.Visible = False
        ' 
        ' Form1
        ' 
        AutoScaleDimensions = New SizeF(8F, 20F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(770, 454)
        Controls.Add(BlancoPredeterminado)
        Controls.Add(SubImagenUsuario)
        Controls.Add(ImagenTemporal)
        Controls.Add(PropiedadesImagen)
        Controls.Add(ImagenInicial)
        Controls.Add(ImagenUsuario)
        Controls.Add(MenuGeneral)
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MainMenuStrip = MenuGeneral
        Name = "Form1"
        StartPosition = FormStartPosition.CenterScreen
        Text = "Black Or White Versión 27.0"
        MenuGeneral.ResumeLayout(False)
        MenuGeneral.PerformLayout()
        CType(ImagenUsuario, ComponentModel.ISupportInitialize).EndInit()
        CType(ImagenInicial, ComponentModel.ISupportInitialize).EndInit()
        PropiedadesImagen.ResumeLayout(False)
        PropiedadesImagen.PerformLayout()
        CType(ImagenTemporal, ComponentModel.ISupportInitialize).EndInit()
        CType(SubImagenUsuario, ComponentModel.ISupportInitialize).EndInit()
        CType(BlancoPredeterminado, ComponentModel.ISupportInitialize).EndInit()
        ResumeLayout(False)
        PerformLayout()
    End Sub

End Class
