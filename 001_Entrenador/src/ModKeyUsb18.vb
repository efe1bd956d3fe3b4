Imports Microsoft.VisualBasic.ApplicationServices
Imports System.IO
Imports System.Net.NetworkInformation
Imports System.Runtime.Serialization.Json
Imports System.Management

''' <summary>
''' MensajedeError and M36CS keep the results of the last check, so read them right after the call
''' that sets them.
''' </summary>
Public Class ModKeyUsb18
    Public MensajedeError As String
    Public M36CS As String
#Region "Funciones publicas"

    ''' <summary>
    ''' Funcion que lee la llave una por una hasta encontrar
    ''' la que es (Autonomia, Explosivo, Jugm, Otra)
    ''' </summary>
    ''' <returns></returns>
    Public Function LeraLLave(ByVal KeyUsb As String) As Boolean
        ' determina si esta disponible alguna entre A:, B: y C,..
        Dim List As String
        ' This call must come first: it resets MensajedeError, and the search below then adds to
        ' it or overwrites it.
        List = ListDriveRemovible()

        If FindKey(List, KeyUsb) = False Then
            Return False
        Else
            Return True
        End If

    End Function

#End Region

#Region "Funciones privadas"

    ''' <summary>
    ''' Funcion que busca una llave entre las listadas, y si no la encuentra
    ''' devuelve False, si la encuentra devuelve true
    ''' </summary>
    ''' <param name="List"></param>
    ''' <param name="KeyUsb"></param>
    ''' <returns></returns>
    Private Function FindKey(ByVal List As String, ByVal KeyUsb As String) As Boolean
        Dim x As Integer
        Dim HD As String
        Dim MyDriveLetter As String
        Dim FSO As Object, drv As Object
        Dim Esta As Boolean

        ' Letters are checked in list order and the first match wins. An empty list returns False
        ' and leaves MensajedeError as ListDriveRemovible set it.
        For x = 1 To Len(List)
            ' instancia esta clase
            FSO = CreateObject("Scripting.FileSystemObject")
            ' crear objeto
            drv = FSO.GetDrive(FSO.GetDriveName(FSO.GetAbsolutePathName(Mid(List, x, 1) & ":\")))

            HD = ""
            ' Adds a single zero when the hex serial is under 8 digits. For example, 0x1A2B3C4 (7
            ' digits) becomes "01A2B3C4". KeyUsb must use the same uppercase form.
            If Len(Hex(drv.SerialNumber)) < 8 Then HD = "0"
            HD = HD & Hex(drv.SerialNumber)
            ' Holds the serial last read: the match if one is found, otherwise the last drive
            ' tried.
            M36CS = HD
            If HD = KeyUsb Then
                Esta = True
                MyDriveLetter = Mid(List, x, 1)
                Exit For
            Else
                If MensajedeError = "La LLave no esta disponible" Then
                    MensajedeError = MensajedeError & vbCrLf & "La llave no es la correcta"
                Else
                    MensajedeError = "La llave no es la correcta"
                End If
                Esta = False
            End If
        Next

        ' habilito los items del menu si hay Key
        Return Esta
    End Function

    ''' <summary>
    ''' Funcion que Devuelve una lista con las llaves que estan conectadas
    ''' segun su disponibilidad
    ''' </summary>
    ''' <returns>Una lista de letras indicando
    ''' la disponibilidad se gVerif
    ''' </returns>
    ''' 
    Public Function ListDriveRemovible() As String
        Dim x As Integer
        Dim strChr As String
        Dim DriveLetter As String
        Dim fs As Object, d As Object
        Dim bOnError As Boolean
        Dim Disponible As Boolean
        Dim Mensaje As String = ""

        DriveLetter = ""

        ' 3..26 maps through Chr(64 + x) to C..Z, so A: and B: are never checked.
        For x = 3 To 26
            On Error Resume Next
            strChr = Chr(64 + x)
            fs = CreateObject("Scripting.FileSystemObject")
            d = fs.GetDrive(fs.GetDriveName(fs.GetAbsolutePathName(strChr & ":\")))
            If Err.Number Then
                'There was some problem. Ignore this drive.
            Else
                ' Only drives that FileSystemObject reports as Removable count. Fixed, network and
                ' optical drives are skipped.
                If d.DriveType = 1 Then 'Drive Removible reportado por la OS
                    ' A serial of 0 marks the drive as not ready. It is left out of the list but
                    ' still sets bOnError.
                    If d.SerialNumber = 0 Then 'La llave no esta disponible
                        bOnError = True
                        Mensaje = "La LLave correcta no esta disponible"
                    Else
                        DriveLetter = DriveLetter & strChr
                    End If
                End If
            End If
        Next
        If Len(DriveLetter) = 0 Then
            Mensaje = "No hay ninguna LLave conectada" & vbCrLf & "conecte su llave USB"
            Disponible = True
        End If
        ' This message applies only when no usable letter was found and at least one removable
        ' drive had serial 0.
        If bOnError And Disponible Then
            Mensaje = "LLave conectada no esta disponible"
        End If
        MensajedeError = Mensaje

        ' Returns the usable letters joined with no separator, for example "EG", or "" when there
        ' are none.
        Return DriveLetter
    End Function

    Public Function GetVolKeyLetra(ByVal letra As String) As String
        Dim drv As Object
        Dim FSO As Object
        Dim HD As String

        HD = ""
        ' instancia esta clase
        FSO = CreateObject("Scripting.FileSystemObject")
        ' crear objeto
        drv = FSO.GetDrive(FSO.GetDriveName(FSO.GetAbsolutePathName(letra & ":\")))

        If Len(Hex(drv.SerialNumber)) < 8 Then HD = "0"
        HD = HD & Hex(drv.SerialNumber)
        Return HD
    End Function

    ''' <summary>
    ''' Uses only the first letter from ListDriveRemovible and formats its serial the same way as
    ''' FindKey.
    ''' </summary>
    Public Function GetFirtKeyConectada() As String
        Dim DriveLetter As String

        DriveLetter = ListDriveRemovible()

        Dim drv As Object
        Dim FSO As Object
        Dim HD As String


        HD = ""
        ' instancia esta clase
        FSO = CreateObject("Scripting.FileSystemObject")
        ' crear objeto
        drv = FSO.GetDrive(FSO.GetDriveName(FSO.GetAbsolutePathName(Mid(DriveLetter, 1, 1) & ":\")))

        If Len(Hex(drv.SerialNumber)) < 8 Then HD = "0"
        HD = HD & Hex(drv.SerialNumber)
        Return HD
    End Function

    Public Function GetKeyConectadaIndex(ByVal Index As String) As String
        Dim drv As Object
        Dim FSO As Object
        Dim HD As String

        HD = ""
        ' instancia esta clase
        FSO = CreateObject("Scripting.FileSystemObject")
        ' crear objeto
        drv = FSO.GetDrive(FSO.GetDriveName(FSO.GetAbsolutePathName(Index & ":\")))

        If Len(Hex(drv.SerialNumber)) < 8 Then HD = "0"
        HD = HD & Hex(drv.SerialNumber)
        Return HD
    End Function

    Public Function LeraLLaveIdPrimario(ByVal KeyUsbIdPrimario As String) As Boolean
        ' determina si esta disponible alguna entre A:, B: y C,..
        Dim List As String
        List = ListDriveRemovible()

        If FindIdPrimario(List, KeyUsbIdPrimario) = False Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Same matching as FindKey, but compares the USB device serial from GetIdPrimario instead of
    ''' the volume serial.
    ''' </summary>
    Private Function FindIdPrimario(ByVal List As String, ByVal KeyUsb As String) As Boolean
        Dim x As Integer
        Dim IdPrimario As String
        Dim MyDriveLetter As String
        Dim Esta As Boolean = False

        For x = 1 To Len(List)
            IdPrimario = GetIdPrimario(Mid(List, x, 1) & ":")
            M36CS = IdPrimario
            If IdPrimario = KeyUsb Then
                Esta = True
                MyDriveLetter = Mid(List, x, 1)
                Exit For
            Else
                If MensajedeError = "La LLave no esta disponible" Then
                    MensajedeError = MensajedeError & vbCrLf & "La llave no es la correcta"
                Else
                    MensajedeError = "La llave no es la correcta"
                End If
                Esta = False
            End If
        Next
        ' habilito los items del menu si hay Key
        Return Esta
    End Function
    ''' <summary>
    ''' Follows drive letter to partition to physical disk through WMI associations. The result is
    ''' "" when the disk is not USBSTOR.
    ''' </summary>
    Public Function GetIdPrimario(ByVal DriveLetter As String) As String
        Dim result As String = ""
        Dim found As Boolean = False

        ' Asegurarse de que la letra de unidad tenga el formato correcto
        If Not DriveLetter.EndsWith(":") Then
            DriveLetter &= ":"
        End If

        ' Escapar la unidad para usarla dentro de las consultas WQL
        Dim unidadWql As String = DriveLetter.TrimEnd("\"c).Replace("\", "\\").Replace("'", "\'")

        ' Paso 1: Buscar el disco físico lógico correspondiente a DriveLetter (por ejemplo, "F:")
        Dim query As String = $"SELECT * FROM Win32_LogicalDisk WHERE DeviceID = '{unidadWql}'"
        ' Backslashes and quotes are escaped above so the letter can go into the WQL string
        ' literal.
        Dim searcher As New ManagementObjectSearcher(query)

        For Each logicalDisk As ManagementObject In searcher.Get()
            found = True
            ' Paso 2: Buscar la partición asociada al disco lógico
            Dim partitionQuery As String = "ASSOCIATORS OF {Win32_LogicalDisk.DeviceID='" & unidadWql & "'} WHERE AssocClass = Win32_LogicalDiskToPartition"
            Dim partitionSearcher As New ManagementObjectSearcher(partitionQuery)

            For Each partition As ManagementObject In partitionSearcher.Get()
                ' Paso 3: Buscar el disco físico asociado a la partición
                Dim diskQuery As String = "ASSOCIATORS OF {Win32_DiskPartition.DeviceID='" & partition("DeviceID") & "'} WHERE AssocClass = Win32_DiskDriveToDiskPartition"
                Dim diskSearcher As New ManagementObjectSearcher(diskQuery)

                For Each physicalDisk As ManagementObject In diskSearcher.Get()
                    ' Paso 4: Obtener el PNPDeviceID (serial del dispositivo físico)
                    If physicalDisk("PNPDeviceID") IsNot Nothing Then
                        ' For example, "USBSTOR\DISK&VEN_X&PROD_Y&REV_1.00\ABC123&0" splits on \
                        ' and & and gives "ABC123" as the second-to-last part.
                        Dim pnpDeviceID As String = physicalDisk("PNPDeviceID").ToString()

                        ' Verificar si es un dispositivo USB y extraer el serial
                        If pnpDeviceID.StartsWith("USBSTOR") Then
                            ' Dividir el PNPDeviceID en partes usando los delimitadores de barra invertida y &
                            Dim parts As String() = pnpDeviceID.Split("\"c, "&"c)

                            ' Verificar que hay suficientes partes
                            If parts.Length >= 3 Then
                                ' En USBSTOR, el SerialNumber generalmente es la penúltima parte
                                result = parts(parts.Length - 2)
                                Exit For ' Solo necesitamos el primer número de serie encontrado
                            End If
                        End If
                    End If
                Next
            Next
        Next

        ' An unknown letter throws instead of returning "", so callers must catch
        ' ApplicationException.
        If Not found Then
            Throw New ApplicationException($"La unidad {DriveLetter} no es válida o no existe.")
        End If

        Return result
    End Function

    ''' <summary>
    ''' The adapter is matched by its exact name "Ethernet", not by type. A renamed adapter gives
    ''' "".
    ''' </summary>
    Public Function GetEthernet_MAcAddress() As String
        Try
            ' Obtener todas las interfaces de red
            Dim networkInterfaces As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()

            ' Variable para almacenar la dirección MAC Ethernet
            Dim ethernetMacAddress As String = String.Empty

            ' Recorrer cada interfaz de red
            For Each interfaz As NetworkInterface In networkInterfaces
                ' Omitir interfaces PPP, de loopback y de túnel
                Select Case interfaz.NetworkInterfaceType
                    Case NetworkInterfaceType.Ppp, NetworkInterfaceType.Loopback, NetworkInterfaceType.Tunnel
                        Continue For
                End Select

                ' Solo procesar interfaces que sean Ethernet
                If interfaz.Name = "Ethernet" Then
                    ' Obtener dirección MAC (dirección física)
                    ethernetMacAddress = interfaz.GetPhysicalAddress().ToString()
                    Exit For ' Salir del bucle al encontrar una dirección MAC válida
                End If
            Next

            ' PhysicalAddress.ToString gives uppercase hex with no separators, for example
            ' "001A2B3C4D5E".
            Return ethernetMacAddress
        Catch ex As Exception
            ' Any failure while listing interfaces gives "", the same result as when no adapter is
            ' found.
            Return String.Empty ' En caso de error, devolver una cadena vacía
        End Try
    End Function

    ''' <summary>
    ''' The adapter is matched by its exact name "Wi-Fi". The first match wins, and "" means none
    ''' was found or an error occurred.
    ''' </summary>
    Public Function GetWifi_MAcAddress() As String
        Try
            ' Obtener todas las interfaces de red
            Dim networkInterfaces As NetworkInterface() = NetworkInterface.GetAllNetworkInterfaces()

            ' Variable para almacenar la dirección MAC Wi-Fi
            Dim wifiMacAddress As String = String.Empty

            ' Recorrer cada interfaz de red
            For Each interfaz As NetworkInterface In networkInterfaces
                ' Omitir interfaces PPP, de loopback y de túnel
                Select Case interfaz.NetworkInterfaceType
                    Case NetworkInterfaceType.Ppp, NetworkInterfaceType.Loopback, NetworkInterfaceType.Tunnel
                        Continue For
                End Select

                ' Solo procesar interfaces que sean para Wi-Fi
                If interfaz.Name = "Wi-Fi" Then
                    ' Obtener dirección MAC (dirección física)
                    wifiMacAddress = interfaz.GetPhysicalAddress().ToString()
                    Exit For ' Salir del bucle al encontrar una dirección MAC válida
                End If
            Next

            Return wifiMacAddress
        Catch ex As Exception
            Return String.Empty ' En caso de error, devolver una cadena vacía
        End Try
    End Function

#End Region

End Class
