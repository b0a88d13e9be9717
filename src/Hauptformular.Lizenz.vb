' Decides at startup or on a timer whether the form runs as full version or shareware, first by
' looking for a bound USB stick and then by falling back to a key derived from this computer.
' ZKeySearchNCheck queries WMI for removable logical disks, links each one through its partition
' to a physical drive and the USBSTOR device entries, and builds an info string for every drive
' and device pair. PreKey_Umrechnen hashes the current info string into the displayed system key,
' and ProdSysKey_Prüfen derives the 25 expected product key characters from that displayed key. So
' PreKey_Umrechnen must run before every check, and both methods share the form-level fields
' strInfosForPreKey, lblSystemKey, strProductSystemKey and blnVollversion. The outcome goes
' through SwitchToVollversion or SwitchToShareware, which enable or lock the settings groups.
Imports System.IO
Imports System.IO.Ports
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Resources
Imports System.Threading.Thread
Imports Microsoft
Imports Microsoft.Win32
Imports System.Diagnostics.Process
Imports System.Environment
Imports System.Security.AccessControl
Imports System.IO.IsolatedStorage

Partial Public Class Hauptformular
    Inherits System.Windows.Forms.Form

#Region "Globale Variablen"


#End Region

#Region "Variablen Program"

#End Region

#Region "ZKEY Suchen und Prüfen"
    ''' <summary>
    ''' Builds removable-drive tables from four WMI classes, joined by drive letter, partition name
    ''' and physical drive name, then tries every pair of removable drive and USBSTOR device against
    ''' every key list entry. A pair counts only if the list entry check and
    ''' ProdSysKey_Prüfen(False) both pass. If no pair passes, the computer's own info is used
    ''' instead. All arrays are filled with ReDim Preserve, and their counters (intLD, intUSB and so
    ''' on) hold the used length.
    ''' </summary>
    Private Sub ZKeySearchNCheck()

        Dim objDrives, objDrive, objPartitions, objPartition, objDiskDrives, objDiskdrive As Object
        Dim objControllerDevices, objControllerDevice As Object
        Dim arrDriveLetters(0), arrVolumeNames(0), arrVolumeSerialNumbers(0) As String
        Dim arrLogicalDiskToPartition(0), arrPartitionDeviceIDs(0) As String
        Dim arrDriveDiskDrives(0), arrPhysicalDriveIDs(0) As String
        Dim arrPyhsDrivesIDAll(0), arrPhysicalDrivesInfo(0), arrUSBDeviceIDfound(0) As String
        Dim arrTempAntecedent(0), arrTempDependent(0) As String
        Dim strTempExtrakt As String = ""
        Dim shortInfosForPreKey As String = ""
        Dim shortAntecedent As String = ""
        Dim shortDependent As String = ""
        Dim strTemp As String = ""
        Dim shortDriveLetter, shortVolumeName, shortVolumeSerialNumber As String
        Dim longDevicedriver As UInt32
        Dim intPosition1, intPosition2 As Integer
        Dim intLD, intAnzahlLogicalDiskToPartition, intAnzahlDiskDrivePartition, intAnzahlPyhsDrives, intUSB As Integer
        Dim intIndex, intVergleichIndex, intAusgabeIndex As Integer
        Dim intKeyNr As Integer
        Dim intDriveLetterIndex As Integer = 0
        Dim intControllerIndex As Integer = 0
        Dim blnKeyValid As Boolean
        Dim strAusgabePhyisDrives As String = ""
        Dim strAusgabePyisDrives As String = ""

        ' All result flags are reset first, so a repeated scan from the timer starts from
        ' shareware state and the inner key loop is not skipped by an earlier blnVollversion =
        ' True.
        strInfosForPreKey = ""
        strDriveLetterHardlock = "" 'Der Laufwerksbuchstabe des gefundenen korrekten Dongles
        strVolumeNameHardlock = ""
        blnKorrekterHardlockAngeschlossen = False
        blnVollversion = False

        ' From here on, any runtime error (missing WMI property, Nothing value, index past an
        ' array's end) makes execution carry on at the next statement, so a variable keeps its
        ' reset value instead of the scan stopping.
        On Error Resume Next
        strInfosForPreKey = ""
        ' The key label stays hidden while the scan rewrites it many times, and it is shown again
        ' at the end; DoEvents lets the hidden state paint before the slow WMI queries start.
        Me.lblSystemKey.Visible = False
        Application.DoEvents()
        'Alle Laufwerke prüfen, auf abnehmbare mit Seriennummer
        objDrives = GetObject("winmgmts:").InstancesOf("Win32_LogicalDisk")
        For Each objDrive In objDrives
            shortDriveLetter = ""
            longDevicedriver = Nothing
            shortVolumeName = ""
            shortVolumeSerialNumber = ""

            shortDriveLetter = objDrive.DeviceID
            longDevicedriver = objDrive.DriveType
            shortVolumeName = objDrive.VolumeName
            ' Only drives with DriveType 2 and a non-empty serial are kept, and their index intLD
            ' is the drive index used by every later table and by the key loop.
            shortVolumeSerialNumber = Trim(objDrive.VolumeSerialNumber)

            'Erstellung der Arrays für die Auswertung
            'DeviceDriver 2=removable (code: 2)
            If longDevicedriver = 2 And shortVolumeSerialNumber <> "" Then
                'Partnr über alle gefundenen Laufwerke für Volume und Seriennummer
                ReDim Preserve arrDriveLetters(intLD) 'Merke Laufwerksbuchstabe
                ReDim Preserve arrVolumeNames(intLD) 'Merke Volumename
                ReDim Preserve arrVolumeSerialNumbers(intLD) 'Merke Seriennummer
                arrDriveLetters(intLD) = shortDriveLetter
                arrVolumeNames(intLD) = shortVolumeName
                arrVolumeSerialNumbers(intLD) = shortVolumeSerialNumber
                intLD = intLD + 1
            End If
        Next
        objDrives = Nothing
        ' Each table is dumped either as a message box (verbose) or a log line (log file mode),
        ' and its count goes first.
        If blnVerbooseMode Or blnLogFileMode Then
            strAusgabePhyisDrives = ""
            For intAusgabeIndex = 0 To intLD - 1
                strAusgabePhyisDrives = strAusgabePhyisDrives & CStr(intAusgabeIndex) & " - Laufwerk: " & arrDriveLetters(intAusgabeIndex) & ControlChars.CrLf
                strAusgabePhyisDrives = strAusgabePhyisDrives & CStr(intAusgabeIndex) & " - VolumeName: " & arrVolumeNames(intAusgabeIndex) & ControlChars.CrLf
            Next intAusgabeIndex
            strFeedbackText = " LogicalDisks (removable): " & intLD & ControlChars.CrLf & strAusgabePhyisDrives
            If blnVerbooseMode Then
                MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
            End If
            If blnLogFileMode Then
                ' Log lines start with the session ID and the stopwatch milliseconds padded to
                ' five digits, for example 1234 ms gives "01234".
                LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
            End If
        End If

        'Verknüpfung über alle gefundenen Laufwerke herstellen
        objPartitions = GetObject("winmgmts:").InstancesOf("Win32_LogicalDiskToPartition")
        ' Each link pairs a partition with a logical disk; the partition name and the drive letter
        ' are cut out of the two WMI reference strings and stored at the same index.
        For Each objPartition In objPartitions
            'Reinitialisierung der Abchnittsvariablen
            shortAntecedent = ""
            shortDependent = ""
            intPosition1 = 0
            intPosition2 = 0

            shortAntecedent = objPartition.Antecedent
            shortDependent = objPartition.Dependent

            intPosition1 = InStr(shortAntecedent, "Disk #", CompareMethod.Text)
            ' Adding 10 skips the 8 letters of DeviceID plus the equals sign and the opening
            ' quote, so the position lands on the first letter of the drive.
            intPosition2 = InStr(shortDependent, "DeviceID", CompareMethod.Text) + 10

            'Erstellung der Array für die Auswertung
            'Bsp für Antecedent: * Win32_DiskPartition.DeviceID="Disk #0, Partition #0"
            'Bsp für Dependent: Win32_LogicalDisk.DeviceID="C:"
            ReDim Preserve arrTempAntecedent(intAnzahlLogicalDiskToPartition)
            ReDim Preserve arrTempDependent(intAnzahlLogicalDiskToPartition)
            ' The length Len - position stops one character short of the end and so drops the
            ' closing quote: from ...DeviceID="Disk #0, Partition #0" this keeps Disk #0,
            ' Partition #0.
            arrTempAntecedent(intAnzahlLogicalDiskToPartition) = Mid(shortAntecedent, intPosition1, Len(shortAntecedent) - intPosition1)
            ' Same trimming for the drive: in Win32_LogicalDisk.DeviceID="C:" the start is 29 and
            ' the length 31 - 29 = 2, which gives C:, the same form as the DeviceID kept in
            ' arrDriveLetters.
            arrTempDependent(intAnzahlLogicalDiskToPartition) = Mid(shortDependent, intPosition2, shortDependent.Length - intPosition2)
            intAnzahlLogicalDiskToPartition = intAnzahlLogicalDiskToPartition + 1
        Next
        objPartitions = Nothing

        'Abgleich der beiden Arrays und Übernahme der übereinstimmenden Elemente
        For intIndex = 0 To intLD - 1
            ' For each removable drive letter the partition of a matching link is copied to the
            ' same index, so arrLogicalDiskToPartition(i) belongs to arrDriveLetters(i); when
            ' several links match, the last one stays.
            For intVergleichIndex = 0 To intAnzahlLogicalDiskToPartition - 1
                If arrDriveLetters(intIndex) = arrTempDependent(intVergleichIndex) Then
                    ReDim Preserve arrLogicalDiskToPartition(intIndex)
                    ReDim Preserve arrPartitionDeviceIDs(intIndex)
                    arrLogicalDiskToPartition(intIndex) = arrTempAntecedent(intVergleichIndex)
                    arrPartitionDeviceIDs(intIndex) = arrTempDependent(intVergleichIndex)
                End If
            Next
        Next

        If blnVerbooseMode Or blnLogFileMode Then
            strAusgabePhyisDrives = ""
            For intAusgabeIndex = 0 To intLD - 1
                strAusgabePhyisDrives = strAusgabePhyisDrives & CStr(intAusgabeIndex) & ": " & arrLogicalDiskToPartition(intAusgabeIndex) & ControlChars.CrLf
                strAusgabePhyisDrives = strAusgabePhyisDrives & CStr(intAusgabeIndex) & ": " & arrPartitionDeviceIDs(intAusgabeIndex) & ControlChars.CrLf
            Next intAusgabeIndex
            strFeedbackText = " LogicalDiskToPartition: " & intAnzahlLogicalDiskToPartition & ControlChars.CrLf & strAusgabePhyisDrives
            If blnVerbooseMode Then
                MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
            End If
            If blnLogFileMode Then
                LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
            End If
        End If
        'Reinitialisierung der Abchnittsvariablen
        shortAntecedent = ""
        shortDependent = ""
        'Verknüpfung DiskDrive -> Partition
        objDiskDrives = GetObject("winmgmts:").InstancesOf("Win32_DiskDriveToDiskPartition")
        ' The temporary arrays are reused with a new counter starting at zero, so entries past the
        ' new count may still hold partition data from the previous query.
        For Each objDiskdrive In objDiskDrives
            'Reinitialisierung der Abchnittsvariablen
            shortAntecedent = ""
            shortDependent = ""
            intPosition1 = 0
            intPosition2 = 0

            shortAntecedent = objDiskdrive.Antecedent
            shortDependent = objDiskdrive.Dependent

            ' The physical drive name is cut from PHYSICALDRIVE to just before the closing quote,
            ' for example PHYSICALDRIVE0, and the partition name is cut the same way as in the
            ' previous query.
            intPosition1 = InStr(shortAntecedent, "PHYSICALDRIVE", CompareMethod.Text)
            intPosition2 = InStr(shortDependent, "Disk #", CompareMethod.Text)
            Call Mid(shortDependent, intPosition2, Len(shortDependent) - intPosition2)

            'Erstellung der Arrays für die Auswertung
            'Bsp für Antecedent: \\RECHNER\ROOT\CIMV2:Win32_DiskDrive.DeviceID="\\\\.\PHYSICALDRIVE0"
            'Bsp für Dependent: Win32_DiskPartition.DeviceID="Disk #0, Partition #0"
            ReDim Preserve arrTempAntecedent(intAnzahlDiskDrivePartition)
            ReDim Preserve arrTempDependent(intAnzahlDiskDrivePartition)
            arrTempAntecedent(intAnzahlDiskDrivePartition) = Mid(shortAntecedent, intPosition1, Len(shortAntecedent) - intPosition1)
            arrTempDependent(intAnzahlDiskDrivePartition) = Mid(shortDependent, intPosition2, Len(shortDependent) - intPosition2)
            intAnzahlDiskDrivePartition = intAnzahlDiskDrivePartition + 1
        Next
        objDiskDrives = Nothing

        'LogicalDiskToPartition mit DiskDriveToDiskPartition abgleichen
        For intIndex = 0 To intLD - 1
            For intVergleichIndex = 0 To intAnzahlDiskDrivePartition - 1
                ' Second join: the partition name of each removable drive picks the physical drive
                ' name, again stored under the drive's own index.
                If arrLogicalDiskToPartition(intIndex) = arrTempDependent(intVergleichIndex) Then
                    ReDim Preserve arrDriveDiskDrives(intIndex)
                    ReDim Preserve arrPhysicalDriveIDs(intIndex)
                    arrDriveDiskDrives(intIndex) = arrTempAntecedent(intVergleichIndex)
                    arrPhysicalDriveIDs(intIndex) = arrTempDependent(intVergleichIndex)
                End If
            Next
        Next

        If blnVerbooseMode Or blnLogFileMode Then
            strAusgabePhyisDrives = ""
            For intAusgabeIndex = 0 To intLD - 1
                strAusgabePhyisDrives = strAusgabePhyisDrives & CStr(intAusgabeIndex) & ": Antec: " & arrDriveDiskDrives(intAusgabeIndex) & ControlChars.CrLf
                strAusgabePhyisDrives = strAusgabePhyisDrives & CStr(intAusgabeIndex) & ": Depend: " & arrPhysicalDriveIDs(intAusgabeIndex) & ControlChars.CrLf
            Next intAusgabeIndex
            strFeedbackText = " DiskDriveToDiskPartition: " & intAnzahlDiskDrivePartition & ControlChars.CrLf & strAusgabePhyisDrives
            If blnVerbooseMode Then
                MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
            End If
            If blnLogFileMode Then
                LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
            End If
            strFeedbackText = " "
        End If
        'DiskDrives abfragen und Arrays erstellen, die die gefundenen Einträge enthalten
        objDiskDrives = GetObject("winmgmts:").InstancesOf("Win32_DiskDrive")
        ' For each physical drive, its cleaned name goes into arrTempAntecedent and its info
        ' string into arrTempDependent at the same index, ready for the join by physical drive
        ' name.
        For Each objDiskdrive In objDiskDrives
            'Bsp für DeviceID: \\.\PHYSICALDRIVE0
            'Bsp für Model: GENERIC USB SD READER USB DEVICE (typische Ausgabe für USB-Stick)
            'Bsp für Größe: 2039240704 (2 GB)
            'Bsp. für Zylinder: 15552
            'Bsp für Track: 3904800
            Dim shortDiskDriveAntecedent, shortModel As String
            Dim shortSize, shortTotalSecors, shortTotalCylinders, shortTotalTracks As String
            shortDiskDriveAntecedent = ""
            shortModel = ""
            shortSize = ""
            shortTotalCylinders = ""
            shortTotalSecors = ""
            shortTotalTracks = ""

            shortDiskDriveAntecedent = objDiskdrive.DeviceID
            shortModel = objDiskdrive.Model
            shortSize = objDiskdrive.Size
            shortTotalCylinders = objDiskdrive.TotalCylinders
            shortTotalSecors = objDiskdrive.TotalSectors
            shortTotalTracks = objDiskdrive.TotalTracks

            'Bereinigung des DiskDriveAntecedent zur Abgleichsverbesserung
            intPosition1 = InStr(shortDiskDriveAntecedent, "PHYSICALDRIVE", CompareMethod.Text)
            ' DeviceID like \\.\PHYSICALDRIVE0 is cut to PHYSICALDRIVE0 so it compares equal to
            ' the names taken from the disk-to-partition links.
            shortDiskDriveAntecedent = Mid(shortDiskDriveAntecedent, intPosition1)

            'Erstellung der Arrays für die Auswertung
            Dim SplitArray() As String
            SplitArray = Split(shortModel, " ")
            strAusgabePhyisDrives = ""
            For intAusgabeIndex = 0 To SplitArray.Length - 1
                strAusgabePhyisDrives = strAusgabePhyisDrives & SplitArray(intAusgabeIndex) & ControlChars.CrLf
            Next intAusgabeIndex
            ReDim Preserve arrTempAntecedent(intAnzahlPyhsDrives)
            ReDim Preserve arrTempDependent(intAnzahlPyhsDrives)
            arrTempAntecedent(intAnzahlPyhsDrives) = shortDiskDriveAntecedent

            'Erstellung des Info-Strings des Laufwerks für den PreKey
            shortInfosForPreKey = "äöü€"
            ' The info string has fixed field widths of 36, 24, 12, 12 and 12 after the
            ' 4-character prefix, 100 characters in all. Each value is padded with the repeated
            ' filler and cut, so an 8-character model gets 28 filler characters, and a model
            ' longer than 36 is cut to 36.
            shortInfosForPreKey = shortInfosForPreKey & Strings.Left(shortModel & "äöü€äöü€äöü€äöü€äöü€äöü€äöü€äöü€äöü€", 36)
            ' The size is reversed before padding, for example 2039240704 becomes 4070429302.
            shortInfosForPreKey = shortInfosForPreKey & Strings.Left(StrReverse(shortSize) & "äöü€äöü€äöü€äöü€äöü€äöü€", 24)
            shortInfosForPreKey = shortInfosForPreKey & Strings.Left(shortTotalCylinders & "äöü€äöü€äöü€", 12)
            shortInfosForPreKey = shortInfosForPreKey & Strings.Left(shortTotalSecors & "äöü€äöü€äöü€", 12)
            shortInfosForPreKey = shortInfosForPreKey & Strings.Left(shortTotalTracks & "äöü€äöü€äöü€", 12)

            ' This 100-character string is the drive part that later ends every candidate
            ' strInfosForPreKey for this physical drive.
            arrTempDependent(intAnzahlPyhsDrives) = shortInfosForPreKey
            intAnzahlPyhsDrives = intAnzahlPyhsDrives + 1

            ' One summary line per physical drive (model; tracks,sectors; cylinders,size) is
            ' collected for the log only.
            strAusgabePyisDrives = strAusgabePyisDrives & shortModel & "; " & shortTotalTracks & "," & shortTotalSecors & "; " & shortTotalCylinders & "," & shortSize & ControlChars.CrLf
        Next
        objDiskDrives = Nothing

        'Übernahme der übereinstimmenden Werte
        For intIndex = 0 To intLD - 1
            For intVergleichIndex = 0 To intAnzahlPyhsDrives - 1
                ' Third join: the physical drive name of each removable drive picks that drive's
                ' info string, so arrPhysicalDrivesInfo(i) belongs to arrDriveLetters(i).
                If arrDriveDiskDrives(intIndex) = arrTempAntecedent(intVergleichIndex) Then
                    ReDim Preserve arrPhysicalDrivesInfo(intIndex)
                    ReDim Preserve arrPyhsDrivesIDAll(intIndex)
                    arrPyhsDrivesIDAll(intIndex) = arrTempAntecedent(intVergleichIndex)
                    arrPhysicalDrivesInfo(intIndex) = arrTempDependent(intVergleichIndex)
                End If
            Next
        Next


        If blnVerbooseMode Or blnLogFileMode Then
            strAusgabePhyisDrives = ""
            For intAusgabeIndex = 0 To intLD - 1
                If blnVerbooseMode Then
                    strAusgabePhyisDrives = strAusgabePhyisDrives & CStr(intAusgabeIndex) & ": ID: " & arrPyhsDrivesIDAll(intAusgabeIndex) & ControlChars.CrLf
                    strAusgabePhyisDrives = strAusgabePhyisDrives & CStr(intAusgabeIndex) & ": PreKey: " & arrPhysicalDrivesInfo(intAusgabeIndex) & ControlChars.CrLf
                End If
                If blnLogFileMode Then
                    ' The log shows each drive's physical ID next to its volume serial, and the
                    ' verbose box shows the info string.
                    strAusgabePhyisDrives = strAusgabePhyisDrives & CStr(intAusgabeIndex) & ": ID: " & arrPyhsDrivesIDAll(intAusgabeIndex) & " - " & arrVolumeSerialNumbers(intAusgabeIndex) & ControlChars.CrLf
                End If
            Next intAusgabeIndex
            strFeedbackText = " DiskDrives: " & intAnzahlPyhsDrives & ControlChars.CrLf & strAusgabePhyisDrives
            If blnVerbooseMode Then
                MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
            End If
            If blnLogFileMode Then
                LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText & ControlChars.CrLf & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & " PhysicalDrives: " & ControlChars.CrLf & strAusgabePyisDrives)
            End If
        End If

        'USBControllerDevices abfragen und Array erstellen (nur wenn mindestens ein physisches Laufwerk gefunden wurde)
        If intAnzahlPyhsDrives > 0 Then
            ' Only devices whose Dependent text contains USBSTOR are kept; their order sets the
            ' controller index tried in the key loop.
            objControllerDevices = GetObject("winmgmts:").InstancesOf("Win32_USBControllerDevice")
            For Each objControllerDevice In objControllerDevices
                'Reinitialisierung der Abchnittsvariablen
                strTemp = ""
                intPosition1 = 0
                strTemp = objControllerDevice.Dependent
                intPosition1 = InStr(strTemp, "USBSTOR", CompareMethod.Text)
                If intPosition1 > 0 Then
                    'string ControllerDevice.Dependent: <=Win7 Win32_USBControllerDevice.Dependent = "Win32_USBControllerDevice.Dependent="\\\\RECHNER\\ROOT\\cimv2:Win32_PnPSignedDriver.DeviceID=\"USBSTOR\\\\DISK&VEN_GENERIC&PROD_USB_SD_READER&REV_1.00\\\\0&5644148&0&USB\\\\VID_0BCA&PID_4012&REV_0110&MI_02\\\"""
                    'ab Win10 : Win32_USBControllerDevice.Dependent = "Win32_USBControllerDevice.Dependent="\\\\RECHNER\\ROOT\\cimv2:Win32_PnPSignedDriver.DeviceID=\"USBSTOR\\\\DISK&VEN_GENERIC&PROD_USB_SD_READER&REV_1.00\\\\0&8A0F7C&0&000000003234&0\\\""""
                    'Unterscheidung Anonymer-Stick / USB-Stick mit Seriennummer
                    'Anonymer Stick z.B.: USBSTOR\\DISK&VEN_GENERIC&PROD_USB_SD_READER&REV_1.00\\0&8A0F7C&0&000000003234&0
                    'Stick mit Seriennummer z.B.: USBSTOR\\DISK&VEN_USB&PROD_FLASH_DISK&REV_1100\\-294810&0
                    ReDim Preserve arrUSBDeviceIDfound(intUSB)
                    ' Keeps the text from 18 characters past the start of USBSTOR up to, but not
                    ' including, the last character of the reference string.
                    strTempExtrakt = Mid(strTemp, intPosition1 + 18, Len(strTemp) - intPosition1 - 18)     '+18 für den vorderen Teil, der aus dem strTemp abgeschnitten werden muss
                    arrUSBDeviceIDfound(intUSB) = strTempExtrakt
                    intUSB = intUSB + 1
                End If
            Next
            objControllerDevices = Nothing
        End If

        If blnVerbooseMode Or blnLogFileMode Then
            strAusgabePhyisDrives = ""
            For intAusgabeIndex = 0 To intUSB - 1
                strAusgabePhyisDrives = strAusgabePhyisDrives & CStr(intAusgabeIndex) & ": " & arrUSBDeviceIDfound(intAusgabeIndex) & ControlChars.CrLf
            Next intAusgabeIndex
            strFeedbackText = " USBControllerDevices: " & intUSB & ControlChars.CrLf & strAusgabePhyisDrives
            If blnVerbooseMode Then
                MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
            End If
            If blnLogFileMode Then
                LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
            End If
        End If

        ' Three nested loops try every removable drive with every USBSTOR device and every key
        ' list entry, and all of them stop as soon as one pair is accepted. Drive and device are
        ' not matched to each other, so with 2 drives and 3 devices up to 6 pairs are tried.
        Do While blnKorrekterHardlockAngeschlossen = False And intDriveLetterIndex < intLD
            intControllerIndex = 0

            'Laden der SpeicherPfade aus der Stick-Config-Datei
            If TrainPC_Config_Laden(arrDriveLetters(intDriveLetterIndex) & "\Z-Divide") Then

            End If
            'Dann wird abgeglichen ob einer der gefundenen Sticks einen korrekten Schlüssel trägt
            Do While blnKorrekterHardlockAngeschlossen = False And intControllerIndex < intUSB
                ' The key index restarts for each device, and each pass of the inner loop builds a
                ' fresh strInfosForPreKey and system key for the same pair.
                intKeyNr = 0
                If blnVerbooseMode Then
                    MsgBox("Laufwerk: " & arrDriveLetters(intDriveLetterIndex) & ControlChars.CrLf & "LaufwerkInkrement: " & intDriveLetterIndex & ControlChars.CrLf & "ControllerInkrement: " & intControllerIndex & ControlChars.CrLf & "USBControllerDevice: " & arrUSBDeviceIDfound(intControllerIndex))
                End If
                ' The inner loop ends on blnVollversion, which is set only together with
                ' blnKorrekterHardlockAngeschlossen, so one success ends all three loops.
                Do While intKeyNr < intAnzahlKeys And blnVollversion = False
                    ' Entries flagged in blnNoDistinct_USB_ID do not use the whole device ID; they
                    ' use the part up to the first double backslash and put the volume serial in
                    ' place of the rest.
                    If blnNoDistinct_USB_ID(intKeyNr) = True Then
                        ' If no double backslash is found, the position is 0 and Left keeps just
                        ' the first character of the device ID.
                        intPosition1 = InStr(arrUSBDeviceIDfound(intControllerIndex), "\\", CompareMethod.Text)
                        ' The volume serial appears three times: forward, reversed and forward,
                        ' for example 1A2B3C4D gives 1A2B3C4DD4C3B2A11A2B3C4D after the kept
                        ' device prefix.
                        strInfosForPreKey = Strings.Left(arrUSBDeviceIDfound(intControllerIndex), intPosition1 + 1) & arrVolumeSerialNumbers(intDriveLetterIndex) & StrReverse(arrVolumeSerialNumbers(intDriveLetterIndex)) & arrVolumeSerialNumbers(intDriveLetterIndex)
                        ' Layout: prefix, device part, separator, the same device part again,
                        ' separator, then the 100-character drive info of the current drive index.
                        strInfosForPreKey = "äöü€" & strInfosForPreKey & "_äöü€_" & strInfosForPreKey & "_äöü€_" & arrPhysicalDrivesInfo(intDriveLetterIndex)
                    Else
                        strInfosForPreKey = "äöü€" & arrUSBDeviceIDfound(intControllerIndex) & "_äöü€_" & arrUSBDeviceIDfound(intControllerIndex) & "_äöü€_" & arrPhysicalDrivesInfo(intDriveLetterIndex)
                    End If
                    If blnVerbooseMode Then
                        MsgBox(strInfosForPreKey)
                    End If
                    ' The system key label is recomputed from the candidate string before the list
                    ' entry is checked, because ProdSysKey_Prüfen reads lblSystemKey.Text.
                    If Trim(strInfosForPreKey).Length > 10 Then
                        'Vorabinitialisierung
                        PreKey_Umrechnen()                          'Aus strInfosForPreKey wird strPreKey so wie es von der Keyliste erwartet wird
                    End If
                    ' The key index is advanced before the result is evaluated, so the next pass
                    ' tries the next entry whether or not this one matched.
                    blnKeyValid = TrainPC_KeyListeEintrag_pruefen_und_bei_Match_uebertragen(intKeyNr)
                    intKeyNr = intKeyNr + 1
                    If blnKeyValid Then
                        ' A matching list entry alone is not enough; the product key groups must
                        ' also fit the system key now in the label.
                        If ProdSysKey_Prüfen(False) Then
                            If blnVerbooseMode Then
                                MsgBox("ZPCKey.cfg: Key Korrekt mit: " & arrUSBDeviceIDfound(intControllerIndex))
                            End If
                            blnVollversion = True
                            ' The dongle's letter (with a trailing backslash), volume name and
                            ' config folder are kept for later saves; btnStickBindung_Click writes
                            ' to strConfigPfad.
                            strDriveLetterHardlock = arrDriveLetters(intDriveLetterIndex) & "\" 'Laufwerksbuchstabe des Dongles
                            strVolumeNameHardlock = arrVolumeNames(intDriveLetterIndex)
                            'Config-Pfad auf dem USB-Stick
                            strConfigPfad = arrDriveLetters(intDriveLetterIndex) & "\Z-Divide"
                            ' This flag ends the device and drive loops and skips the fallback
                            ' below.
                            blnKorrekterHardlockAngeschlossen = True
                            lblLabelSystemKey.Text = "Hardlock-Schlüssel:"
                            SwitchToVollversion()
                        End If
                    End If
                Loop
                intControllerIndex = intControllerIndex + 1
            Loop
            intDriveLetterIndex = intDriveLetterIndex + 1
        Loop

        ' Fallback: the system key comes from this computer's info, the config is loaded from
        ' strMainSavePath, and the key list is scanned until the first entry that passes.
        If blnKorrekterHardlockAngeschlossen = False Then
            strFeedbackText = " kein korrekter Dongle gefunden - System-Schlüssel wird gesucht"
            If blnVerbooseMode Then
                MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
            End If
            If blnLogFileMode Then
                LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
            End If
            ' Builds strInfosForPreKey from machine data; PreKey_Umrechnen then turns it into the
            ' key that both the list check and ProdSysKey_Prüfen use.
            SystemPreKeyErzeugen()
            lblLabelSystemKey.Text = "System-Schlüssel:"
            PreKey_Umrechnen()
            TrainPC_Config_Laden(strMainSavePath)
            intKeyNr = 0
            blnKeyValid = False
            ' Unlike the dongle loop, the first entry that passes ends the scan even if its
            ' product key later fails ProdSysKey_Prüfen.
            Do While intKeyNr < intAnzahlKeys And blnKeyValid = False
                blnKeyValid = TrainPC_KeyListeEintrag_pruefen_und_bei_Match_uebertragen(intKeyNr)
                intKeyNr = intKeyNr + 1
            Loop
            If blnKeyValid Then
                strFeedbackText = " Listen-Eintrag zu System-Schlüssel gefunden "
                'Prüfung des system-key
                If ProdSysKey_Prüfen(False) Then
                    blnVollversion = True
                End If
            Else
                strFeedbackText = " kein Listen-Eintrag zu System-Schlüssel gefunden "
            End If
            If blnVerbooseMode Then
                MsgBox(strFeedbackText, MsgBoxStyle.MsgBoxSetForeground)
            End If
            If blnLogFileMode Then
                LogFile_Speichern(SysUserSessionID & stwTestStopWatch.ElapsedMilliseconds.ToString("00000") & strFeedbackText)
            End If

            ' Only this fallback path calls one of the two switch methods here; the dongle path
            ' has already called SwitchToVollversion itself.
            If blnVollversion Then
                SwitchToVollversion()
            Else
                SwitchToShareware()
            End If
        End If
        ' Shows the key label again after it holds the last computed system key.
        Me.lblSystemKey.Visible = True
    End Sub
    ''' <summary>
    ''' Unlocks every settings group and hides the purchase and update controls; it must only be
    ''' called after blnVollversion is set to True.
    ''' </summary>
    Private Sub SwitchToVollversion()
        If blnVollversion Then
            lblLizenztyp.Text = "Vollversion"
            If blnElderexVersion Then
                lblLizenztyp.Text &= " - Rehaklinik Elderex"
            End If
            blnTrainingMoeglich = True
            cmdStartTraining.Enabled = True
            GruppeDauer.Enabled = True
            GruppeBenutzer.Enabled = True
            GruppeAdaptivität.Enabled = True
            GruppeIntervall.Enabled = True
            GruppeSpezial.Enabled = True
            GruppeWKeit.Enabled = True
            grpAblenker.Enabled = True
            grpSaveSettings.Enabled = True
            ' The adaptivity group stays disabled unless adaptive seconds is the selected mode,
            ' even in the full version.
            If Me.rbtSekunden_Adaptiv.Checked = False Then 'damit die Adaptivität deaktiviert ist (zur Lesbarkeit)
                GruppeAdaptivität.Enabled = False
            End If
            Me.lblLinkZDivide.Visible = False
            Me.lblUpdateInfo.Visible = False
            Me.lblUpdates.Visible = False
            Me.lblLinkUpdatesManuell.Visible = False
            Me.rbtUpdatesAutomatisch.Visible = False
            Me.rbtUpdatesManuell.Visible = False
        Else
            ' A call without blnVollversion set changes nothing and only shows this message.
            MsgBox("Falscher Prozeduraufruf (VV)")
        End If
    End Sub

    ''' <summary>
    ''' Counterpart of SwitchToVollversion: the program trains with the settings it has, the groups
    ''' that the full version unlocks stay locked, and the purchase and update controls show.
    ''' </summary>
    Private Sub SwitchToShareware()
        ' The guard is the mirror of SwitchToVollversion: with blnVollversion already True this
        ' shows a message and leaves the controls as they are.
        If Not blnVollversion Then
            lblLizenztyp.Text = "Shareware"
            blnTrainingMoeglich = True
            cmdStartTraining.Enabled = True
            GruppeDauer.Enabled = False
            GruppeBenutzer.Enabled = False
            GruppeAdaptivität.Enabled = False
            GruppeIntervall.Enabled = False
            GruppeSpezial.Enabled = False
            GruppeWKeit.Enabled = False
            grpAblenker.Enabled = False
            grpSaveSettings.Enabled = False
            Me.lblLinkZDivide.Visible = True
            Me.lblUpdateInfo.Visible = True
            Me.lblUpdates.Visible = True
            Me.lblLinkUpdatesManuell.Visible = True
            Me.rbtUpdatesAutomatisch.Visible = True
            Me.rbtUpdatesManuell.Visible = True
        Else
            MsgBox("Falscher Prozeduraufruf (SW)")
        End If
    End Sub

    ''' <summary>
    ''' Builds the information of this computer in the layout that ZKeySearchNCheck uses for a drive.
    ''' </summary>
    Private Sub SystemPreKeyErzeugen()
        ' The five fields use the same widths as a drive's info string (36, 24, 12, 12, 12 after
        ' the 4-character prefix), so this string is also 100 characters long.
        strInfosForPreKey = "äöü€"
        strInfosForPreKey &= Strings.Left(Environment.MachineName & "äöü€äöü€äöü€äöü€äöü€äöü€äöü€äöü€äöü€", 36)
        strInfosForPreKey &= Strings.Left(Environment.OSVersion.VersionString & "äöü€äöü€äöü€äöü€äöü€äöü€", 24)
        ' The processor count is an integer joined as text, for example 8 becomes 8 followed by 11
        ' filler characters.
        strInfosForPreKey &= Strings.Left(Environment.ProcessorCount & "äöü€äöü€äöü€", 12)
        ' Only the first 12 characters of the system directory count, for example
        ' C:\Windows\system32 gives C:\Windows\s.
        strInfosForPreKey &= Strings.Left(Environment.SystemDirectory & "äöü€äöü€äöü€", 12)
        strInfosForPreKey &= Strings.Left(Environment.UserDomainName & "äöü€äöü€äöü€", 12)
    End Sub

    ''' <summary>
    ''' Turns strInfosForPreKey into the system key, 11 digits shown as 123.1234.1234.
    ''' </summary>
    Private Sub PreKey_Umrechnen()
        ' The same input string always gives the same key, and any change in a single character of
        ' the machine or drive info gives an unrelated key.
        Dim bytHash() As Byte = SHA256.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(strInfosForPreKey))
        ' The first 8 hash bytes are read as an unsigned 64-bit number, reduced modulo 10^11 and
        ' padded to 11 digits, so small results keep their leading zeros.
        Dim strZiffern As String = (BitConverter.ToUInt64(bytHash, 0) Mod 100000000000UL).ToString("00000000000")
        ' The 11 digits are split 3, 4 and 4, for example 01234567890 becomes 012.3456.7890;
        ' ProdSysKey_Prüfen hashes exactly this dotted text.
        lblSystemKey.Text = Strings.Left(strZiffern, 3) & "." & Mid(strZiffern, 4, 4) & "." & Mid(strZiffern, 8, 4)
    End Sub

    Private Sub btnCopyrightLizenzInfo_Click(sender As Object, e As EventArgs) Handles btnCopyrightLizenzInfo.Click
        MsgBox(My.Application.Info.Title & vbCrLf & "Version: " & My.Application.Info.Version.ToString(3) & vbCrLf & My.Application.Info.Copyright & vbCrLf & vbCrLf &
               "Lizenz-Typ: " & lblLizenztyp.Text & vbCrLf & lblLabelSystemKey.Text & " " & lblSystemKey.Text, MsgBoxStyle.Information, "Programm- und Lizenzinfos")
    End Sub

    ''' <summary>
    ''' Takes a typed product key (spaces and dashes dropped, 25 characters); only a key that fits
    ''' the system key unlocks the full version and is stored at once.
    ''' </summary>
    Private Sub btnProdSysKey_Eingeben_Click(sender As Object, e As EventArgs) Handles btnProdSysKey_Eingeben.Click
        ' A cancelled input box gives an empty string; for typed text, all spaces and dashes are
        ' removed, so abcde-fghjk-... and ABCDE FGHJK ... both become 25 plain characters.
        Dim strEingabe As String = Replace(Replace(Trim(InputBox("Produkt-Schlüssel (fünf Gruppen zu fünf Zeichen):", "Produkt-Schlüssel eingeben")), " ", ""), "-", "")
        ' The previous key array is kept so that it can be put back when the typed key is
        ' rejected.
        Dim strBisher() As String = strProductSystemKey
        If strEingabe = "" Then Exit Sub

        ' Any length other than 25 goes straight to the rejection message without touching
        ' strProductSystemKey.
        If Len(strEingabe) = 25 Then
            ' The key is stored in the nine-slot layout ProdSysKey_Prüfen expects: groups at slots
            ' 0, 2, 4, 6 and 8 and a dash at each odd slot.
            strProductSystemKey = {Mid(strEingabe, 1, 5), "-", Mid(strEingabe, 6, 5), "-", Mid(strEingabe, 11, 5), "-", Mid(strEingabe, 16, 5), "-", Mid(strEingabe, 21, 5)}
            ' True makes the check read strProductSystemKey, the array just filled, against the
            ' system key currently shown.
            If ProdSysKey_Prüfen(True) Then
                blnVollversion = True
                blnNewInputKey = True
                ' Joining all nine slots with spaces shows the key as ABCDE - FGHJK - ... in upper
                ' case.
                lblProdSysKey.Text = UCase(Strings.Join(strProductSystemKey, " "))
                lblProdSysKey.Visible = True
                Label9.Visible = True
                SwitchToVollversion()
                ' The accepted key is saved to the main config path at once; blnNewInputKey is set
                ' before this save.
                TrainPC_Config_Speichern(strMainSavePath)
                Exit Sub
            End If
        End If
        ' Reached after a wrong length or a failed check; the earlier key comes back before the
        ' message names the current system key.
        strProductSystemKey = strBisher
        MsgBox("Der Produkt-Schlüssel passt nicht zum System-Schlüssel " & lblSystemKey.Text & ".", MsgBoxStyle.Exclamation, "Produkt-Schlüssel")
    End Sub

    Private Sub btnStickBindung_Click(sender As Object, e As EventArgs) Handles btnStickBindung.Click
        ' Saving to the stick's config folder is possible only after a scan has accepted a stick,
        ' since strConfigPfad is set only then.
        If blnKorrekterHardlockAngeschlossen Then
            TrainPC_Config_Speichern(strConfigPfad)
        Else
            MsgBox("Es ist kein Z-Divide-Stick angeschlossen.", MsgBoxStyle.Exclamation, "USB-Stick-Bindung")
        End If
    End Sub

    ''' <summary>
    ''' One-shot timer: it stops itself before the scan, so no further tick can start a second scan
    ''' while this one runs, including during its message boxes and DoEvents.
    ''' </summary>
    Private Sub timHardlockReSearch_Tick(sender As Object, e As EventArgs) Handles timHardlockReSearch.Tick
        timHardlockReSearch.Stop()
        ZKeySearchNCheck()
    End Sub

    ''' <summary>
    ''' Checks a product key of five groups of five characters against the groups that belong to
    ''' the system key in lblSystemKey. False checks the groups taken from the key list into
    ''' strTestProdSysKey and, when they fit, takes them into strProductSystemKey; True checks the
    ''' typed strProductSystemKey. Both hold the groups at the even slots 0 to 8; case does not
    ''' matter.
    ''' </summary>
    Private Function ProdSysKey_Prüfen(ByVal blnEingabe As Boolean) As Boolean
        Const strZeichenVorrat As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim strPrüfKey() As String = If(blnEingabe, strProductSystemKey, strTestProdSysKey)
        ' The expected key is the keyed SHA-256 of the trimmed, dotted label text, so a key only
        ' fits while the label shows the same system key.
        Dim bytHash() As Byte = New HMACSHA256(System.Text.Encoding.UTF8.GetBytes("Z-Divide Produkt-System-Schlüssel")).ComputeHash(System.Text.Encoding.UTF8.GetBytes(Trim(lblSystemKey.Text)))
        Dim intI As Integer

        ' The array needs at least nine slots, and each even slot must be exactly five characters
        ' after trimming; the odd slots are not read.
        If strPrüfKey Is Nothing OrElse strPrüfKey.Length < 9 Then Return False
        For intI = 0 To 8 Step 2
            If Len(Trim(strPrüfKey(intI))) <> 5 Then Return False
        Next
        ' Character i of the 25 is compared with symbol bytHash(i) mod 32. For i = 7 the group is
        ' slot 2 * (7 \ 5) = 2 and the position is 7 mod 5 + 1 = 3.
        For intI = 0 To 24
            ' Only the typed character is upper-cased, so lower-case input passes while the symbol
            ' set itself is all upper case.
            If UCase(Mid(Trim(strPrüfKey(2 * (intI \ 5))), intI Mod 5 + 1, 1)) <> strZeichenVorrat.Chars(bytHash(intI) Mod 32) Then Return False
        Next

        ' A key from the list passes into strProductSystemKey only after all 25 characters match,
        ' so a failing entry never overwrites the stored key.
        If Not blnEingabe Then
            ReDim strProductSystemKey(8)
            For intI = 0 To 8
                ' Rebuilds the nine-slot layout: trimmed, upper-cased groups at even slots and a
                ' dash at each odd slot, whatever the list entry held there.
                strProductSystemKey(intI) = If(intI Mod 2 = 0, UCase(Trim(strTestProdSysKey(intI))), "-")
            Next
        End If
        Return True
    End Function


#End Region

End Class
