''' <summary>
''' Keeps the program's shared state as public module fields that every form reads and writes
''' directly: build constants, remote folder segments built by joining constants, local file and
''' folder paths, exam settings, scores and counters, question lists and the license text. Because
''' the fields are module-level, a value set on one screen, such as NIVELPREG, is still in place
''' when the next screen reads it. The path fields are computed once when the module initializes, so
''' a later change of working directory does not move them.
''' </summary>
Module ModVarGen
    Public IMA_EXT = ".ent"
    Public EDITAR_CANT As Integer = 0 ' se usa para mostrar la cant de editar en el Board de Estadisticas
    Public Const ARQUITECTURA_WIN = "x64"
    Public Const TIPO_CURSO_EXAMEN = "Asc"
    ''' <summary>
    ''' The year is written literally here rather than taken from ANNIO, so it has to be changed by
    ''' hand; with TIPO_CURSO_EXAMEN as "Asc" the value is ".2026_Lic_Asc/".
    ''' </summary>
    Public Const WEB_LIC = ".2026_Lic_" & TIPO_CURSO_EXAMEN & "/"
    Public Const ANNIO = "2026"
    Public Const WEB_PAG = "https://descargas-curso.example/"
    ''' <summary>
    ''' These folder segments put ANNIO between a prefix and a slash, so WEB_BANCO becomes
    ''' ".a_Bancos_2026/" and changing ANNIO renames all three at once; as constants they are fixed
    ''' at compile time.
    ''' </summary>
    Public Const WEB_BANCO = ".a_Bancos_" & ANNIO & "/"
    Public Const WEB_ACTUALIZAR = ".a_Actualizar_" & ANNIO & "/"
    Public Const WEB_IMAGEN = ".a_Imagen_" & ANNIO & "/"
    Public Const DESARROLLADOR As String = "               Desarrollador: Juan Pérez Gómez    900-000-000"

    ''' <summary>
    ''' One shared Random for the whole program, so draws made in quick succession continue one
    ''' sequence instead of new instances possibly starting from the same time-based seed.
    ''' </summary>
    Public rndGenerator As Random = New Random()
    Public UPDATE_DB As Boolean = False

    ''' <summary>
    ''' Environment.CurrentDirectory is the process working directory, which is not always the
    ''' folder holding the executable, for example when the program is started from a shortcut with
    ''' another start folder.
    ''' </summary>
    Public CARPETA_IMAGEN As String = Environment.CurrentDirectory & "\Imagen"
    Public CARPETA_REPORTE As String = Environment.CurrentDirectory & "\Reporte"
    Public CARPETA_BANCO As String = Environment.CurrentDirectory & "\Banco"
    Public CARPETA_PARCHE As String = Environment.CurrentDirectory & "\Parche"

    Public FILE_INI As String = Environment.CurrentDirectory & "\Econfig.dll"
    Public FILE_UPDATE As String = Environment.CurrentDirectory & "\Upd.exe"
    Public FILE_SELECTOR As String = Environment.CurrentDirectory & "\_Entrenador.exe"
    Public FILE_MANUAL As String = Environment.CurrentDirectory & "\Manual de Usuario del Entrenador.pdf"
    Public FILE_OLEDB As String = Environment.CurrentDirectory & "\Parche\2010_AccessDbEngine_x64.exe"
    Public FILE_BACKUP_IR As String = Environment.CurrentDirectory & "\BcoPersonal_IR.json"
    Public FILE_BACKUP_ES As String = Environment.CurrentDirectory & "\BcoPersonal_ES.json"

    Public FILE_DOWNLOAD As Integer = 0
    Public MODO_EDITOR As Integer = 0

    ''' <summary>
    ''' A single As String at the end of the list types every name in the list as String, and each
    ''' starts as Nothing until assigned.
    ''' </summary>
    Public TIPO_EXAM, EXAMEN_1, EXAMEN_2, EXAMEN_3, APELLIDOS_NOMBRES, NUMERO_ADMTVO, DBGRADO, DBARMA, LKPRI, LKVOL, LKMAC, NOMPC, TINST As String
    Public userID, USERNAME, userRole As String
    Public FECHA_EXAMEN As String
    Public CUENTAREGRESIVA_VER As Integer
    Public MENSAJES As String
    Public DATOS_BD_ES As String
    Public DATOS_BD_IR As String
    Public PwdKey As String
    Public ZIP_IMAGEN As String
    Public FECHA_ACTU_RRGG, FECHA_ACTU_INGLES, FECHA_ACTU_TECNICA_ESPECIALIDAD As String
    Public GRADO As String
    Public ARMA As String
    ''' <summary>
    ''' Point values per correct answer are kept as text, so code using them in arithmetic has to
    ''' convert them first; by default English counts double the other two.
    ''' </summary>
    Public PUNTOS_INGLES As String = "1"
    Public PUNTOS_RRGG As String = "0.5"
    Public PUNTOS_TECNICA_ESPECIALIDAD As String = "0.5"
    Public CANTpregEXAMEN_INGLES As Integer
    Public CANTpregEXAMEN_TECNICA_ESPECIALIDAD As Integer
    Public CANTpregEXAMEN_RRGG As Integer
    Public CANTpregEXAMEN As Integer
    Public PREG_CORRECTAS As Integer
    Public TIEMPOEXAMEN As Integer
    Public TIEMPOEXAMENexpirado As Boolean
    Public TERMINAR_EXAMEN As Boolean
    Public REPORTE_EXAM_INGLES, REPORTE_EXAM_TECNICA_ESPECIALIDAD, REPORTE_EXAM_RRGG As String
    Public NOTA_EXAMEN As Double = 0
    Public COEFICIENTE_INGLES As Double = 0
    Public COEFICIENTE_RRGG As Double = 0
    Public COEFICIENTE_TECNICA_ESPECIALIDAD As Double = 0

    Public TOTALPreg As Integer
    Public NUMAct As Integer
    Public NIVELPREG As Integer
    Public ESPECIALIDAD As Integer
    Public ID_PREG_Act_TABLA As Integer

    Public TPREG_elegida As String
    Public ASIGNATURA_eligida As String
    Public TEMA_elegido As String
    Public SUBTEMA_elegido As String

    Public COD_REGLIBRO As String
    Public DETALLE_REGLIBRO As String
    Public ID_REG As Integer
    Public ARCHIVO_REPORTE As String

    Public LINK_BANCO_ES As String
    Public LINK_BANCO_IR As String
    Public LINK_IMAGEN_ZIP As String
    Public TABLA_REF As String
    Public ID_PARR_REF As String
    Public INILOAD As Boolean
    Public DATOS_BD_ACTUAL As String

    ''' <summary>
    ''' CONSTRING ends at "Data Source=" and JETOLE starts with the separating semicolon, so a full
    ''' connection string is formed as CONSTRING, then the database path, then JETOLE, then the
    ''' password.
    ''' </summary>
    Public CONSTRING As String = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source="
    Public JETOLE As String = ";Jet OLEDB:Database Password ="

    Public FILE_BACKUP_BASE_IR As String
    Public FILE_BACKUP_BASE_ES As String

    Public CANT_PREG_BCO_JEDUCE_INGLES As Integer
    Public CANT_PREG_BCO_JEDUCE_RRGG As Integer
    Public CANT_PREG_BCO_JEDUCE_ESP As Integer
    Public CANT_PREG_BCO_BIBLIO_INGLES As Integer
    Public CANT_PREG_BCO_BIBLIO_RRGG As Integer
    Public CANT_PREG_BCO_BIBLIO_ESP As Integer

    ''' <summary>
    ''' Visual Basic array bounds give the upper index, so this holds 2001 entries, indexes 0
    ''' through 2000, each Nothing until filled; the list beside it grows as needed instead.
    ''' </summary>
    Public STR_PREGUNTAS(2000) As String
    Public LISTA_IDS_PREGUNTAS As New List(Of String)

    ''' <summary>
    ''' The text is joined with vbCrLf; a doubled vbCrLf leaves a blank line between the numbered
    ''' sections.
    ''' </summary>
    Public LICENCIA As String = "TÉRMINOS DE LICENCIA DEL SOFTWARE ENTRENADOR" & vbCrLf &
                     "Los siguientes términos de licencia son un contrato entre el Entrenador y Ud." & vbCrLf & vbCrLf &
                     "1. OBLIGACIONES Y RESPONSABILIDADES DEL CONTRATANTE (Usuario final)" & vbCrLf &
                     "   El usuario está obligado a proteger todos los componentes del software" & vbCrLf &
                     "   (los archivos y el hardware que lo contiene), además es responsable" & vbCrLf &
                     "   de la seguridad y acceso no autorizado a la información contenida en el" & vbCrLf &
                     "   software por ser de carácter Reservado." & vbCrLf & vbCrLf &
                     "2. DERECHOS DE INSTALACIÓN Y DE USO." & vbCrLf &
                     "   El usuario, por el precio pactado tiene derecho a una sola instalación," & vbCrLf &
                     "   el mismo que puede ser instalado de manera PORTATIL en un dispositivo" & vbCrLf &
                     "   Pendrive (Memoria USB) o PERMANENTE en una Computadora Personal (PC)." & vbCrLf & vbCrLf &
                     "   Instalación en un Pendrive (Memoria USB)" & vbCrLf &
                     "   ---------------------------------------------------------------" & vbCrLf &
                     "   La Licencia cubre la reinstalación en el mismo dispositivo en caso de daño o" & vbCrLf &
                     "   corrupción de sus archivos por causas de virus u otros, se procederá" & vbCrLf &
                     "   posterior a la inspección y verificación para determinar si es el mismo" & vbCrLf &
                     "   dispositivo donde fue instalado por primera vez." & vbCrLf &
                     "   No cubre perdidas, ni daño fisico; en el caso de que no se pueda determinar" & vbCrLf &
                     "   si este fue el dispositivo de la primera instalación." & vbCrLf & vbCrLf &
                     "   Instalación en una PC Desktop o Laptop" & vbCrLf &
                     "   ---------------------------------------------------------------" & vbCrLf &
                     "   Cubre la reinstalación, si previamente al formateo de la computadora se dió" & vbCrLf &
                     "   aviso al Entrenador. Antes de la reinstalación, se verificará si es la misma" & vbCrLf &
                     "   computadora en la que se instaló por primera vez." & vbCrLf & vbCrLf &
                     "3. SERVICIOS DE SOPORTE TÉCNICO." & vbCrLf &
                     "   El Entrenador dará soporte al USUARIO desde la compra hasta el final del" & vbCrLf &
                     "   proceso de ascenso, luego al 30 de Diciembre del año en curso finalizará" & vbCrLf &
                     "   su vida útil y el compromiso pactado." & vbCrLf &
                     "   Las modificaciones del programa y la actualización de la base de datos" & vbCrLf &
                     "   de las preguntas estan garantizadas durante todo el proceso de ascenso."

End Module
