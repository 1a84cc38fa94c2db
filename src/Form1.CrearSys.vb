Option Compare Text
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds sys.txt in the folder the user picks. With sys.tmp in rutrabajo, the sections in the
    ''' 163-name list are written first in list order, each merged with rutrabajo\&lt;name&gt;.tmp
    ''' when that fragment exists. Sections of sys.tmp outside the list are appended after them.
    ''' Without sys.tmp, every fragment present is appended whole. A footer in the current language
    ''' closes the file, and the temporary folder is then removed.
    ''' </summary>
    Private Sub btnBrowseFolders_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowseFolders.Click
        ' Holds the MsgBox answer. MsgBoxResult and DialogResult use the same numbers for OK (1)
        ' and Cancel (2), so the stored MsgBox result compares correctly with DialogResult.Cancel.
        ' Until a prompt is shown it keeps its zero default, DialogResult.None.
        Dim respta As DialogResult
        ' Scratch result of the many InStr calls below. Only whether it is zero (not found) or a
        ' 1-based position matters, and each use overwrites the previous value, so no search
        ' depends on an earlier one.
        Dim cntx As Integer
        ' Cancelling the folder dialog ends the handler without touching any file.
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The output is always named sys.txt inside the chosen folder.
            archivo = FolderBrowserDialog1.SelectedPath & "\sys.txt"

            ' After the user confirms, an existing sys.txt is kept as sys.txt.old, and any older
            ' sys.txt.old is lost.
            If System.IO.File.Exists(archivo) Then
                ' Language code: 5 Spanish, 0 English, 1 French, taken from the first line of
                ' LangSPPC. The default is 5 when that file is missing.
                Idioma = 5
                ' When the language file exists, its first line replaces the default code 5; this
                ' handler only reads that file and never writes it.
                If System.IO.File.Exists(LangSPPC) Then
                    Dim idiomas As New StreamReader(LangSPPC)
                    ' The line is assigned to Idioma and compared with numbers below, so a first
                    ' line reading "0" selects the English prompt.
                    Idioma = idiomas.ReadLine
                    idiomas.Close()
                End If
                ' The prompt has OK and Cancel buttons. Closing it with its close button also
                ' returns Cancel, so only OK lets the backup and the build go on.
                If Idioma = 5 Then
                    respta = MsgBox("El archivo ""sys.txt"" ya existe en la ruta elegida y será renombrado a ""sys.txt.old""." & vbCrLf & _
                           "Si el archivo ""sys.txt.old"" ya existe, se eliminará" & vbCrLf & _
                           "¿Desea continuar?", MsgBoxStyle.OkCancel, "Archivo Existente")
                End If
                ' English variant of the same prompt; its answer is handled exactly like the
                ' Spanish one.
                If Idioma = 0 Then
                    respta = MsgBox("The file ""sys.txt"" already exists on the route chosen and will be renamed to ""sys.txt.old""." & vbCrLf & _
                         "If the file ""sys.txt.old"" already exists, will be removed" & vbCrLf & _
                         "¿Continue anyway?", MsgBoxStyle.OkCancel, "Existing file")
                End If
                ' French variant. Codes 5, 0 and 1 exclude one another, so at most one of the
                ' three prompts is shown.
                If Idioma = 1 Then
                    respta = MsgBox("Le fichier ""sys.txt"" existe déjà sur l'itinéraire choisi et sera renommé en ""sys.txt.old""." & vbCrLf & _
                        "Si le fichier ""sys.txt.old"" existe déjà, sera supprimé" & vbCrLf & _
                        "¿Continuer?", MsgBoxStyle.OkCancel, "Fichier existant")
                End If
                ' For a code other than 5, 0 or 1, no prompt is shown and respta keeps its default
                ' value. That value is not Cancel, so the backup goes ahead.
                If respta = Windows.Forms.DialogResult.Cancel Then Exit Sub
                ' RenameFile throws when a file with the new name already exists, so the old
                ' backup is deleted first.
                If System.IO.File.Exists(archivo & ".old") Then
                    ' The delete runs only after the user has agreed, so a cancelled prompt leaves
                    ' any sys.txt.old in place.
                    System.IO.File.Delete(archivo & ".old")
                End If
                Try
                    ' RenameFile takes only the new name, not a path, so the file stays in the
                    ' chosen folder.
                    My.Computer.FileSystem.RenameFile(archivo, "sys.txt.old")
                Catch ex As Exception
                    ' If the rename fails, the handler stops without a message. sys.txt is left in
                    ' place, but the older sys.txt.old has already been deleted.
                    Exit Sub
                End Try
            End If

            ' All three start at 0. cont serves both as the "template has this section" flag and
            ' as a scratch InStr result, while cont2 and cont3 only hold InStr results. The header
            ' check after the first section's body loop depends on cont being 0 at the start.
            Dim cont, cont2, cont3 As Integer
            ' A single writer for the whole of sys.txt. The listed sections, then the extra
            ' template sections, then the footer all go through it in that order, and it is closed
            ' only after the footer.
            Dim sw As System.IO.StreamWriter
            ' Reader over sys.tmp, reopened for each listed section and again for the third pass,
            ' so every search starts from the file's first line.
            Dim sr As System.IO.StreamReader
            ' Reader over the current section's fragment file. In the merge path it only feeds pp;
            ' in the concatenation path it feeds the whole copy.
            Dim sr2 As System.IO.StreamReader


            ' Creates sys.txt, or overwrites it if present, as UTF-8 without a byte-order mark,
            ' the StreamWriter default. Every write below is flushed at once, so lines written
            ' before any exception are already on disk.
            sw = New StreamWriter(archivo)
            ' These starting values match Case 1 and are overwritten before first use.
            Dim paquete As String = "2d"
            Dim seccion As String = "2d"
            ' With sys.tmp present, each section is merged from the template and its fragment.
            ' Without it, the fragments are only concatenated.
            If System.IO.File.Exists(rutrabajo & "\sys.tmp") Then
                ' Do ... Loop Until tests after the body, so the body runs first for 1 and last
                ' for 163.
                Dim contador As Integer = 1
                ' contador runs from 1 to 163 over the Cases below. A value with no Case leaves
                ' paquete and seccion from the previous pass, so the loop bound must equal the
                ' number of Cases.
                Do
                    ' paquete is the fragment file name (rutrabajo\paquete.tmp), and seccion is
                    ' the header searched for in sys.tmp as "[seccion]". The two are equal except
                    ' for the speedcam_category entries.
                    Select Case contador
                        ' Case Is = 1 behaves as Case 1. The concatenation loop and the membership
                        ' test in the third pass repeat these names under the same numbers, the
                        ' third with the colon form of the speedcam names. Adding, removing or
                        ' renaming a section therefore means editing all three lists and both loop
                        ' bounds, or the third pass copies that section a second time or fails to
                        ' copy it.
                        Case Is = 1
                            paquete = "2d"
                            seccion = "2d"
                        Case Is = 2
                            paquete = "3dcar"
                            seccion = "3dcar"
                        ' Output order is the order of these Cases, so "3d_config" is written
                        ' before "3d". The header search includes both brackets, so "[3d]" is not
                        ' found inside "[3d_config]".
                        Case Is = 3
                            paquete = "3d_config"
                            seccion = "3d_config"
                        Case Is = 4
                            paquete = "3d"
                            seccion = "3d"
                        Case Is = 5
                            paquete = "8Reserva1"
                            seccion = "8Reserva1"
                        Case Is = 6
                            paquete = "9Reserva2"
                            seccion = "9Reserva2"
                        Case Is = 7
                            paquete = "camera11"
                            seccion = "camera11"
                        Case Is = 8
                            paquete = "camera1"
                            seccion = "camera1"
                        Case Is = 9
                            paquete = "camera21"
                            seccion = "camera21"
                        Case Is = 10
                            paquete = "camera2"
                            seccion = "camera2"
                        Case Is = 11
                            paquete = "camera31"
                            seccion = "camera31"
                        Case Is = 12
                            paquete = "camera3"
                            seccion = "camera3"
                        ' Dotted sub-sections such as "camera.roundabout" come before their parent
                        ' "camera" and are written in that order; mydata, oasis, other, sound,
                        ' route and warning follow the same pattern.
                        Case Is = 13
                            paquete = "camera.intersection_zoom"
                            seccion = "camera.intersection_zoom"
                        Case Is = 14
                            paquete = "camera.roundabout"
                            seccion = "camera.roundabout"
                        ' Searching for "[camera]" cannot hit "[camera1]" or
                        ' "[camera.roundabout]", since the closing bracket must come directly
                        ' after "camera".
                        Case Is = 15
                            paquete = "camera"
                            seccion = "camera"
                        Case Is = 16
                            paquete = "config"
                            seccion = "config"
                        Case Is = 17
                            paquete = "debug"
                            seccion = "debug"
                        Case Is = 18
                            paquete = "defaults"
                            seccion = "defaults"
                        Case Is = 19
                            paquete = "device"
                            seccion = "device"
                        Case Is = 20
                            paquete = "dynamiccompressor"
                            seccion = "dynamiccompressor"
                        Case Is = 21
                            paquete = "eReserva3"
                            seccion = "eReserva3"
                        Case Is = 22
                            paquete = "eReserva4"
                            seccion = "eReserva4"
                        Case Is = 23
                            paquete = "eReserva5"
                            seccion = "eReserva5"
                        Case Is = 24
                            paquete = "extprograms"
                            seccion = "extprograms"
                        Case Is = 25
                            paquete = "favorites"
                            seccion = "favorites"
                        Case Is = 26
                            paquete = "feature"
                            seccion = "feature"
                        Case Is = 27
                            paquete = "folders"
                            seccion = "folders"
                        Case Is = 28
                            paquete = "gps"
                            seccion = "gps"
                        Case Is = 29
                            paquete = "gx"
                            seccion = "gx"
                        Case Is = 30
                            paquete = "Homework"
                            seccion = "Homework"
                        Case Is = 31
                            paquete = "icon_manager"
                            seccion = "icon_manager"
                        Case Is = 32
                            paquete = "interface"
                            seccion = "interface"
                        Case Is = 33
                            paquete = "itiner"
                            seccion = "itiner"
                        Case Is = 34
                            paquete = "keyboard"
                            seccion = "keyboard"
                        Case Is = 35
                            paquete = "kml"
                            seccion = "kml"
                        Case Is = 36
                            paquete = "kReserva6"
                            seccion = "kReserva6"
                        Case Is = 37
                            paquete = "kReserva7"
                            seccion = "kReserva7"
                        Case Is = 38
                            paquete = "loading"
                            seccion = "loading"
                        Case Is = 39
                            paquete = "local"
                            seccion = "local"
                        Case Is = 40
                            paquete = "lua"
                            seccion = "lua"
                        Case Is = 41
                            paquete = "Mapchanger"
                            seccion = "Mapchanger"
                        Case Is = 42
                            paquete = "mapswitch"
                            seccion = "mapswitch"
                        Case Is = 43
                            paquete = "map_update_checker"
                            seccion = "map_update_checker"
                        Case Is = 44
                            paquete = "map"
                            seccion = "map"
                        Case Is = 45
                            paquete = "modules"
                            seccion = "modules"
                        Case Is = 46
                            paquete = "msnd"
                            seccion = "msnd"
                        Case Is = 47
                            paquete = "mydata.smart_history"
                            seccion = "mydata.smart_history"
                        Case Is = 48
                            paquete = "mydata.tracks"
                            seccion = "mydata.tracks"
                        Case Is = 49
                            paquete = "mydata"
                            seccion = "mydata"
                        Case Is = 50
                            paquete = "navigation"
                            seccion = "navigation"
                        Case Is = 51
                            paquete = "nReserva8"
                            seccion = "nReserva8"
                        Case Is = 52
                            paquete = "nReserva9"
                            seccion = "nReserva9"
                        Case Is = 53
                            paquete = "oasis.pictures"
                            seccion = "oasis.pictures"
                        Case Is = 54
                            paquete = "oasis"
                            seccion = "oasis"
                        Case Is = 55
                            paquete = "other.fm_transmitter"
                            seccion = "other.fm_transmitter"
                        Case Is = 56
                            paquete = "other.highway_drive"
                            seccion = "other.highway_drive"
                        Case Is = 57
                            paquete = "other"
                            seccion = "other"
                        Case Is = 58
                            paquete = "patch"
                            seccion = "patch"
                        Case Is = 59
                            paquete = "phone"
                            seccion = "phone"
                        Case Is = 60
                            paquete = "poi"
                            seccion = "poi"
                        Case Is = 61
                            paquete = "project"
                            seccion = "project"
                        Case Is = 62
                            paquete = "power"
                            seccion = "power"
                        Case Is = 63
                            paquete = "rawdisplay"
                            seccion = "rawdisplay"
                        Case Is = 64
                            paquete = "regional"
                            seccion = "regional"
                        Case Is = 65
                            paquete = "roadsign_sprites"
                            seccion = "roadsign_sprites"
                        Case Is = 66
                            paquete = "roundaboutcam"
                            seccion = "roundaboutcam"
                        Case Is = 67
                            ' "route.histspeed.timeslice" comes after "route.histspeed" and both
                            ' come before "route". The bracketed search still keeps them apart,
                            ' because "[route.histspeed]" requires "]" right after "histspeed".
                            paquete = "route.histspeed"
                            seccion = "route.histspeed"
                        Case Is = 68
                            paquete = "route.histspeed.timeslice"
                            seccion = "route.histspeed.timeslice"
                        Case Is = 69
                            paquete = "route"
                            seccion = "route"
                        Case Is = 70
                            paquete = "rReserva10"
                            seccion = "rReserva10"
                        Case Is = 71
                            paquete = "rReserva11"
                            seccion = "rReserva11"
                        Case Is = 72
                            paquete = "rReserva12"
                            seccion = "rReserva12"
                        Case Is = 73
                            paquete = "scheduler"
                            seccion = "scheduler"
                        Case Is = 74
                            paquete = "screen"
                            seccion = "screen"
                        Case Is = 75
                            paquete = "settings"
                            seccion = "settings"
                        Case Is = 76
                            paquete = "shutdown_time"
                            seccion = "shutdown_time"
                        Case Is = 77
                            paquete = "smartzoom"
                            seccion = "smartzoom"
                        Case Is = 78
                            paquete = "sound.announcer"
                            seccion = "sound.announcer"
                        Case Is = 79
                            paquete = "sound.speech"
                            seccion = "sound.speech"
                        Case Is = 80
                            paquete = "sound.voice"
                            seccion = "sound.voice"
                        Case Is = 81
                            paquete = "sound"
                            seccion = "sound"
                        Case Is = 82
                            ' Windows does not allow ":" in file names, so the fragment file uses
                            ' ".." where the section header has ":". "speedcam_category..5.tmp"
                            ' feeds "[speedcam_category:5]".
                            paquete = "speedcam_category..0"
                            seccion = "speedcam_category:0"
                        Case Is = 83
                            paquete = "speedcam_category..1"
                            seccion = "speedcam_category:1"
                        Case Is = 84
                            paquete = "speedcam_category..2"
                            seccion = "speedcam_category:2"
                        Case Is = 85
                            paquete = "speedcam_category..3"
                            seccion = "speedcam_category:3"
                        Case Is = 86
                            paquete = "speedcam_category..4"
                            seccion = "speedcam_category:4"
                        Case Is = 87
                            paquete = "speedcam_category..5"
                            seccion = "speedcam_category:5"
                        Case Is = 88
                            paquete = "speedcam_category..6"
                            seccion = "speedcam_category:6"
                        Case Is = 89
                            paquete = "speedcam_category..7"
                            seccion = "speedcam_category:7"
                        Case Is = 90
                            paquete = "speedcam_category..8"
                            seccion = "speedcam_category:8"
                        Case Is = 91
                            paquete = "speedcam_category..9"
                            seccion = "speedcam_category:9"
                        Case Is = 92
                            paquete = "speedcam_category..10"
                            seccion = "speedcam_category:10"
                        Case Is = 93
                            paquete = "speedcam_category..11"
                            seccion = "speedcam_category:11"
                        Case Is = 94
                            paquete = "speedcam_category..12"
                            seccion = "speedcam_category:12"
                        Case Is = 95
                            paquete = "speedcam_category..13"
                            seccion = "speedcam_category:13"
                        Case Is = 96
                            paquete = "speedcam_category..14"
                            seccion = "speedcam_category:14"
                        Case Is = 97
                            paquete = "speedcam_category..15"
                            seccion = "speedcam_category:15"
                        Case Is = 98
                            paquete = "speedcam_category..16"
                            seccion = "speedcam_category:16"
                        Case Is = 99
                            paquete = "speedcam_category..17"
                            seccion = "speedcam_category:17"
                        Case Is = 100
                            paquete = "speedcam_category..18"
                            seccion = "speedcam_category:18"
                        Case Is = 101
                            paquete = "speedcam_category..19"
                            seccion = "speedcam_category:19"
                        Case Is = 102
                            paquete = "speedcam_category..20"
                            seccion = "speedcam_category:20"
                        Case Is = 103
                            paquete = "speedcam_category..21"
                            seccion = "speedcam_category:21"
                        Case Is = 104
                            paquete = "speedcam_category..22"
                            seccion = "speedcam_category:22"
                        Case Is = 105
                            paquete = "speedcam_category..23"
                            seccion = "speedcam_category:23"
                        Case Is = 106
                            paquete = "speedcam_category..24"
                            seccion = "speedcam_category:24"
                        Case Is = 107
                            paquete = "speedcam_category..25"
                            seccion = "speedcam_category:25"
                        Case Is = 108
                            paquete = "speedcam_category..26"
                            seccion = "speedcam_category:26"
                        Case Is = 109
                            paquete = "speedcam_category..27"
                            seccion = "speedcam_category:27"
                        Case Is = 110
                            paquete = "speedcam_category..28"
                            seccion = "speedcam_category:28"
                        Case Is = 111
                            paquete = "speedcam_category..29"
                            seccion = "speedcam_category:29"
                        Case Is = 112
                            paquete = "speedcam_category..30"
                            seccion = "speedcam_category:30"
                        Case Is = 113
                            paquete = "speedcam_category..31"
                            seccion = "speedcam_category:31"
                        Case Is = 114
                            paquete = "speedcam_category..32"
                            seccion = "speedcam_category:32"
                        Case Is = 115
                            paquete = "speedcam_category..33"
                            seccion = "speedcam_category:33"
                        Case Is = 116
                            paquete = "speedcam_category..34"
                            seccion = "speedcam_category:34"
                        Case Is = 117
                            paquete = "speedcam_category..35"
                            seccion = "speedcam_category:35"
                        Case Is = 118
                            paquete = "speedcam_category..36"
                            seccion = "speedcam_category:36"
                        Case Is = 119
                            paquete = "speedcam_category..37"
                            seccion = "speedcam_category:37"
                        Case Is = 120
                            paquete = "speedcam_category..38"
                            seccion = "speedcam_category:38"
                        Case Is = 121
                            paquete = "speedcam_category..39"
                            seccion = "speedcam_category:39"
                        Case Is = 122
                            paquete = "speedcam_category..40"
                            seccion = "speedcam_category:40"
                        Case Is = 123
                            paquete = "speedcam_category..41"
                            seccion = "speedcam_category:41"
                        Case Is = 124
                            paquete = "speedcam_category..42"
                            seccion = "speedcam_category:42"
                        Case Is = 125
                            paquete = "speedcam_category..43"
                            seccion = "speedcam_category:43"
                        Case Is = 126
                            paquete = "speedcam_category..44"
                            seccion = "speedcam_category:44"
                        Case Is = 127
                            paquete = "speedcam_category..45"
                            seccion = "speedcam_category:45"
                        Case Is = 128
                            paquete = "speedcam_category..46"
                            seccion = "speedcam_category:46"
                        Case Is = 129
                            paquete = "speedcam_category..47"
                            seccion = "speedcam_category:47"
                        Case Is = 130
                            paquete = "speedcam_category..48"
                            seccion = "speedcam_category:48"
                        Case Is = 131
                            paquete = "speedcam_category..49"
                            seccion = "speedcam_category:49"
                        Case Is = 132
                            paquete = "speedcam_category..50"
                            seccion = "speedcam_category:50"
                        Case Is = 133
                            paquete = "speedcam_category..51"
                            seccion = "speedcam_category:51"
                        Case Is = 134
                            paquete = "speedcam_category..52"
                            seccion = "speedcam_category:52"
                        Case Is = 135
                            paquete = "speedcam_category..53"
                            seccion = "speedcam_category:53"
                        Case Is = 136
                            paquete = "speedcam_category..54"
                            seccion = "speedcam_category:54"
                        Case Is = 137
                            paquete = "speedcam_category..55"
                            seccion = "speedcam_category:55"
                        Case Is = 138
                            paquete = "speedcam_category..56"
                            seccion = "speedcam_category:56"
                        Case Is = 139
                            paquete = "speedcam_category..57"
                            seccion = "speedcam_category:57"
                        Case Is = 140
                            paquete = "speedcam_category..58"
                            seccion = "speedcam_category:58"
                        Case Is = 141
                            paquete = "speedcam_category..59"
                            seccion = "speedcam_category:59"
                        Case Is = 142
                            paquete = "speedcam_category..60"
                            seccion = "speedcam_category:60"
                        Case Is = 143
                            paquete = "speedcam_category..61"
                            seccion = "speedcam_category:61"
                        Case Is = 144
                            paquete = "speedcam_category..62"
                            seccion = "speedcam_category:62"
                        Case Is = 145
                            paquete = "speedcam_category..63"
                            seccion = "speedcam_category:63"
                        ' Plain "speedcam" follows all 64 categories, 0 to 63 (Cases 82 to 145),
                        ' so its section is written after theirs.
                        Case Is = 146
                            paquete = "speedcam"
                            seccion = "speedcam"
                        Case Is = 147
                            paquete = "sReserva13"
                            seccion = "sReserva13"
                        Case Is = 148
                            paquete = "sReserva14"
                            seccion = "sReserva14"
                        Case Is = 149
                            paquete = "sReserva15"
                            seccion = "sReserva15"
                        Case Is = 150
                            paquete = "strapon"
                            seccion = "strapon"
                        Case Is = 151
                            paquete = "swid"
                            seccion = "swid"
                        Case Is = 152
                            paquete = "switchmap"
                            seccion = "switchmap"
                        Case Is = 153
                            paquete = "timezone"
                            seccion = "timezone"
                        Case Is = 154
                            paquete = "tmc"
                            seccion = "tmc"
                        Case Is = 155
                            paquete = "traffic.settings"
                            seccion = "traffic.settings"
                        Case Is = 156
                            paquete = "tripcomputer"
                            seccion = "tripcomputer"
                        Case Is = 157
                            paquete = "truck"
                            seccion = "truck"
                        Case Is = 158
                            paquete = "tts"
                            seccion = "tts"
                        Case Is = 159
                            paquete = "utility"
                            seccion = "utility"
                        Case Is = 160
                            paquete = "Vmc_voice"
                            seccion = "Vmc_voice"
                        Case Is = 161
                            paquete = "Volume_channels"
                            seccion = "Volume_channels"
                        Case Is = 162
                            paquete = "warning.driveralert.settings"
                            seccion = "warning.driveralert.settings"
                        Case Is = 163
                            paquete = "warning"
                            seccion = "warning"
                    End Select
                    ' ls walks sys.tmp line by line for this section; lp holds the key of a
                    ' commented template line without its ";".
                    Dim ls, lp As String
                    ' Opened fresh on each pass, so the header search below scans sys.tmp from the
                    ' top for every listed name, and the template is read at least 163 times per
                    ' build.
                    sr = New StreamReader(rutrabajo & "\sys.tmp")
                    ' An empty sys.tmp gives Nothing here, and every loop over ls below is
                    ' skipped. A section with a fragment then still gets a generated header and
                    ' its fragment lines, while a section without one produces nothing.
                    ls = sr.ReadLine
                    ' Chooses the path for this name: with rutrabajo\gps.tmp present, the gps
                    ' section is merged; otherwise it is copied from the template as it stands.
                    If System.IO.File.Exists(rutrabajo & "\" & paquete & ".tmp") Then
                        ' Keys run up to the last "=", so they can include part of a value.
                        ' Template "name=a=b" gives the key "name=a=". A fragment with "name=c"
                        ' does not contain that key, so the template line is kept, and "name=c" is
                        ' still appended later, leaving both in the section.
                        Dim pp, seccionpp, leer As String
                        sr2 = New StreamReader(rutrabajo & "\" & paquete & ".tmp")
                        ' The fragment's first line is read and discarded before ReadToEnd, so pp
                        ' is the fragment without that line. The second reader below skips the
                        ' same line.
                        pp = sr2.ReadLine
                        ' pp is one string with embedded line breaks, so the key tests below look
                        ' anywhere in the fragment body, including inside its commented lines and
                        ' values. A one-line fragment leaves pp empty, InStr on an empty string
                        ' returns 0 for every key, and so every non-blank template line of the
                        ' section is kept.
                        pp = sr2.ReadToEnd
                        ' Searches for the header. A template without it leaves ls as Nothing and
                        ' cont at 0.
                        Do While ls IsNot Nothing
                            ' Matches "[name]" anywhere in the line and ignores case. Reading
                            ' continues from the first match.
                            cntx = InStr(ls, "[" & seccion & "]", CompareMethod.Text)
                            If cntx <> 0 Then
                                ' The blank line goes before the header, so sections are separated
                                ' by one empty line. The first section written also gets one, so
                                ' sys.txt begins with an empty line.
                                sw.WriteLine("")
                                sw.Flush()
                                ' The template's own line is written, keeping its spelling and
                                ' anything else on it, so "[GPS]" stays in capitals although the
                                ' case-insensitive search looked for "gps".
                                sw.WriteLine(ls)
                                sw.Flush()
                                ' Records that the template has this section; the check after the
                                ' body loop uses it to decide whether a header must be added.
                                cont = 1
                                Exit Do
                            End If
                            ls = sr.ReadLine
                        Loop
                        ' Steps past the header. When no header was found, ls is already Nothing
                        ' and ReadLine at end of stream returns Nothing again, so the body loop
                        ' does not run.
                        ls = sr.ReadLine
                        ' Worked example: template "[gps]" holds "port=1" and ";baud=4800", and
                        ' the fragment body is "port=3". "port=1" is dropped because "port="
                        ' occurs in the fragment. ";baud=4800" is kept because "baud=" does not.
                        ' "port=3" is then appended, giving "[gps]", ";baud=4800", "port=3".
                        Do While ls IsNot Nothing
                            ' The body ends at the first later line containing "[" anywhere, not
                            ' only at a line that starts with it.
                            cntx = InStr(ls, "[", CompareMethod.Text)
                            ' The line that ends the body is not written here. The next listed
                            ' section is found by reopening sys.tmp, not by continuing from this
                            ' point.
                            If cntx <> 0 Then Exit Do
                            ' Key of the template line: the text up to and including its last "=".
                            ' "speed=50" gives "speed=". A line with no "=" gives "", and InStr
                            ' finds "" at position 1 in any non-empty fragment. Such lines are
                            ' therefore dropped below, unless their only ";" is their first
                            ' character, in which case they are kept.
                            seccionpp = Mid$(ls, 1, InStrRev(ls, "=", , CompareMethod.Text) + 0)
                            ' Text up to and including the last ";". It equals ";" only when the
                            ' line's single ";" is its first character, as in ";speed=50". A line
                            ' like ";a;b" gives ";a;" and takes the plain-line path.
                            leer = Mid$(ls, 1, InStrRev(ls, ";", , CompareMethod.Text) + 0)
                            ' A non-zero cntx means the fragment mentions this key, and it is used
                            ' only in the ElseIf for lines that do not start with a lone ";".
                            ' Matching is by substring, so template "speed=50" is dropped even
                            ' when the fragment only has "maxspeed=80", because "speed=" occurs
                            ' inside it.
                            cntx = InStr(pp, seccionpp, CompareMethod.Text)
                            ' "=" here ignores case because of Option Compare Text.
                            If leer = ";" Then
                                ' In this branch the ";" is at position 1, so lp is the key
                                ' without its leading ";". ";speed=50" gives "speed=".
                                lp = Mid$(seccionpp, InStrRev(ls, ";", , CompareMethod.Text) + 1)
                                ' cont3 shows whether the fragment mentions the bare key in any
                                ' form, commented or not.
                                cont3 = InStr(pp, lp, CompareMethod.Text)
                                ' When the key is absent from the fragment, the commented template
                                ' line is kept as it stands.
                                If cont3 = 0 Then
                                    If ls <> "" Then
                                        sw.WriteLine(ls)
                                        sw.Flush()
                                    End If
                                Else
                                    ' The fragment mentions the key, so the commented template
                                    ' line survives only if the fragment also holds the commented
                                    ' form ";speed=". Otherwise the fragment's own setting,
                                    ' written later, takes its place.
                                    cont2 = InStr(pp, seccionpp, CompareMethod.Text)
                                    ' Example: template ";speed=50" and fragment ";speed=60". Both
                                    ' "speed=" and ";speed=" are found in pp, so ";speed=50" is
                                    ' written. Later ";speed=60" is not found in the template
                                    ' section either, so it is written as well, and both commented
                                    ' lines end up in sys.txt.
                                    If cont2 <> 0 Then
                                        sw.WriteLine(ls)
                                        sw.Flush()
                                    End If
                                End If
                            ElseIf cntx = 0 AndAlso ls <> "" Then
                                ' Blank template lines fail the ls <> "" test and are dropped, so
                                ' a merged section carries no empty lines from the template.
                                sw.WriteLine(ls)
                                sw.Flush()
                            End If
                            ls = sr.ReadLine
                        Loop
                        ' The template lacks this section, so a header is written for the fragment
                        ' lines that follow.
                        If cont = 0 Then
                            ' One blank line precedes the generated header, matching the spacing
                            ' written when the template supplies the header.
                            sw.WriteLine("")
                            sw.Flush()
                            ' seccion is the colon form, so speedcam categories get headers like
                            ' "[speedcam_category:5]".
                            sw.WriteLine("[" & seccion & "]")
                            sw.Flush()
                        End If
                        ' pp is no longer needed. Below, the fragment is reread line by line
                        ' instead of being split from this string.
                        pp = Nothing
                        sr2.Close()
                        ' pp2 takes one fragment line at a time. sr4 is a second reader over the
                        ' same fragment, opened only after sr2 has been closed.
                        Dim pp2 As String
                        Dim sr4 As System.IO.StreamReader
                        ' Reopens the fragment to write its own lines after the surviving template
                        ' lines. Its first line is skipped again, matching pp.
                        sr4 = New StreamReader(rutrabajo & "\" & paquete & ".tmp")
                        ' The first line is skipped, as it was when pp was built, so it is never
                        ' written in the merge path.
                        pp2 = sr4.ReadLine
                        ' pp2 now holds the fragment's second line, or Nothing for a fragment of
                        ' one line or less, in which case no fragment line is written.
                        pp2 = sr4.ReadLine
                        ' Fragment lines are written in file order below the surviving template
                        ' lines, so a fragment value appears after any commented template line
                        ' kept for the same key.
                        Do While pp2 IsNot Nothing
                            ' Fragment lines with no ";" are always written. A blank fragment line
                            ' also lands here, since InStr on an empty string returns 0.
                            cont = InStr(pp2, ";", CompareMethod.Text)
                            If cont = 0 Then
                                sw.WriteLine(pp2)
                                sw.Flush()
                            Else
                                ' A fragment line containing ";" is written only if it is not
                                ' already in the template section. architmp.tmp is rebuilt from
                                ' sys.tmp for each such line and holds the section header and its
                                ' body up to the next line with "[".
                                If System.IO.File.Exists(rutrabajo & "\architmp.tmp") Then
                                    System.IO.File.Delete(rutrabajo & "\architmp.tmp")
                                End If
                                ' sr3 scans sys.tmp and sw2 writes the extracted section. Both are
                                ' created anew for each fragment line containing ";".
                                Dim sr3 As System.IO.StreamReader
                                Dim sw2 As System.IO.StreamWriter
                                ' The StreamWriter creates architmp.tmp from scratch, so text from
                                ' the previous ";" line cannot leak into this comparison.
                                sw2 = New StreamWriter(rutrabajo & "\architmp.tmp")
                                Dim ln3 As String
                                ' This is a separate reader over sys.tmp, so sr, which is still
                                ' open at the end of the section body, is not moved by this scan.
                                sr3 = New StreamReader(rutrabajo & "\sys.tmp")
                                ln3 = sr3.ReadLine
                                Do While ln3 IsNot Nothing
                                    ' The same bracketed, case-insensitive header search as the
                                    ' merge above, so architmp.tmp holds the same template section
                                    ' that was merged, taken from its first occurrence.
                                    cont2 = InStr(ln3, "[" & seccion & "]", CompareMethod.Text)
                                    If cont2 <> 0 Then
                                        sw2.WriteLine(ln3)
                                        sw2.Flush()
                                        Exit Do
                                    End If
                                    ln3 = sr3.ReadLine
                                Loop
                                ' Steps past the header. When no header was found, ln3 is already
                                ' Nothing and stays so.
                                ln3 = sr3.ReadLine
                                Do While ln3 IsNot Nothing
                                    cntx = InStr(ln3, "[", CompareMethod.Text)
                                    If cntx <> 0 Then Exit Do
                                    ' Blank body lines are copied into architmp.tmp too. They do
                                    ' not affect the substring test, since pp2 contains ";" and is
                                    ' never empty here.
                                    sw2.WriteLine(ln3)
                                    sw2.Flush()
                                    ln3 = sr3.ReadLine
                                Loop
                                ' Closed before sr5 opens the file, so every line is in place when
                                ' it is read back.
                                sw2.Close()
                                Dim sr5 As StreamReader
                                sr5 = New StreamReader(rutrabajo & "\architmp.tmp")
                                ' ln3 now holds the header line plus the body as one string with
                                ' line breaks.
                                ln3 = sr5.ReadToEnd
                                ' This is a case-insensitive substring test against the whole
                                ' section text, so the line is skipped even when it appears inside
                                ' a longer template line. When the template lacks the section,
                                ' architmp.tmp is empty and every such line is written.
                                cont = InStr(ln3, pp2, CompareMethod.Text)
                                ' Example: the template section holds ";speed=50". A fragment line
                                ' ";speed=50" is found in it and is not written again; ";speed=60"
                                ' is not found and is written.
                                If cont = 0 Then
                                    sw.WriteLine(pp2)
                                    sw.Flush()
                                End If
                                ' Both readers are closed before the next ";" line deletes and
                                ' recreates architmp.tmp. The delete fails while a reader still
                                ' holds the file open.
                                sr3.Close()
                                sr5.Close()
                            End If
                            pp2 = sr4.ReadLine
                        Loop
                        ' The fragment reader is closed here, while sys.tmp's reader sr is closed
                        ' after the If for both paths.
                        sr4.Close()

                    Else
                        ' No fragment exists for this section, so the template section is copied
                        ' unchanged except that blank lines are dropped. If the template lacks the
                        ' section as well, nothing is written for it.
                        Do While ls IsNot Nothing
                            ' The same header search as the merge path. With no match, ls ends as
                            ' Nothing and no header is written.
                            cont2 = InStr(ls, "[" & seccion & "]", CompareMethod.Text)
                            If cont2 <> 0 Then
                                sw.WriteLine("")
                                sw.Flush()
                                sw.WriteLine(ls)
                                sw.Flush()
                                Exit Do
                            End If
                            ls = sr.ReadLine
                        Loop
                        ' Moves past the header line; at end of file ls stays Nothing.
                        ls = sr.ReadLine
                        Do While ls IsNot Nothing
                            ' Any "[" ends the body, even inside a value, as in the merge path.
                            cntx = InStr(ls, "[", CompareMethod.Text)
                            If cntx = 0 Then
                                ' Blank lines inside the section are skipped; the only blank line
                                ' written after the body is the closing one in the Else below.
                                If ls <> "" Then
                                    sw.WriteLine(ls)
                                    sw.Flush()
                                End If
                            Else
                                ' A blank line closes the copied section. When the section is the
                                ' last one in sys.tmp, no closing blank line is written.
                                sw.WriteLine("")
                                Exit Do
                            End If
                            ls = sr.ReadLine
                        Loop
                    End If
                    ' sys.tmp is reopened for every name, so the output follows the order of this
                    ' list, not the template's order. A section that appears twice in the template
                    ' is taken from its first occurrence only.
                    sr.Close()
                    ' cont is reused as a scratch value by the fragment loop, so it is cleared
                    ' before the next section's header check.
                    cont = 0
                    ' cont was cleared just before this, and cont2 and cont3 are overwritten
                    ' before their next test, so no value carries over into the next section.
                    contador += 1
                Loop Until contador > 163
            Else
                ' Without sys.tmp there is nothing to merge into, so each fragment that exists is
                ' appended whole, in list order.
                Dim contador As Integer = 1
                ' Same numbering and names as the merge loop, but only paquete is needed, because
                ' nothing is searched in a template. The order of these Cases is the order of
                ' whole fragments in sys.txt.
                Do
                    Select Case contador
                        Case Is = 1
                            paquete = "2d"
                        Case Is = 2
                            paquete = "3dcar"
                        Case Is = 3
                            paquete = "3d_config"
                        Case Is = 4
                            paquete = "3d"
                        Case Is = 5
                            paquete = "8Reserva1"
                        Case Is = 6
                            paquete = "9Reserva2"
                        Case Is = 7
                            paquete = "camera11"
                        Case Is = 8
                            paquete = "camera1"
                        Case Is = 9
                            paquete = "camera21"
                        Case Is = 10
                            paquete = "camera2"
                        Case Is = 11
                            paquete = "camera31"
                        Case Is = 12
                            paquete = "camera3"
                        Case Is = 13
                            paquete = "camera.intersection_zoom"
                        Case Is = 14
                            paquete = "camera.roundabout"
                        Case Is = 15
                            paquete = "camera"
                        Case Is = 16
                            paquete = "config"
                        Case Is = 17
                            paquete = "debug"
                        Case Is = 18
                            paquete = "defaults"
                        Case Is = 19
                            paquete = "device"
                        Case Is = 20
                            paquete = "dynamiccompressor"
                        Case Is = 21
                            paquete = "eReserva3"
                        Case Is = 22
                            paquete = "eReserva4"
                        Case Is = 23
                            paquete = "eReserva5"
                        Case Is = 24
                            paquete = "extprograms"
                        Case Is = 25
                            paquete = "favorites"
                        Case Is = 26
                            paquete = "feature"
                        Case Is = 27
                            paquete = "folders"
                        Case Is = 28
                            paquete = "gps"
                        Case Is = 29
                            paquete = "gx"
                        Case Is = 30
                            paquete = "Homework"
                        Case Is = 31
                            paquete = "icon_manager"
                        Case Is = 32
                            paquete = "interface"
                        Case Is = 33
                            paquete = "itiner"
                        Case Is = 34
                            paquete = "keyboard"
                        Case Is = 35
                            paquete = "kml"
                        Case Is = 36
                            paquete = "kReserva6"
                        Case Is = 37
                            paquete = "kReserva7"
                        Case Is = 38
                            paquete = "loading"
                        Case Is = 39
                            paquete = "local"
                        Case Is = 40
                            paquete = "lua"
                        Case Is = 41
                            paquete = "Mapchanger"
                        Case Is = 42
                            paquete = "mapswitch"
                        Case Is = 43
                            paquete = "map_update_checker"
                        Case Is = 44
                            paquete = "map"
                        Case Is = 45
                            paquete = "modules"
                        Case Is = 46
                            paquete = "msnd"
                        Case Is = 47
                            paquete = "mydata.smart_history"
                        Case Is = 48
                            paquete = "mydata.tracks"
                        Case Is = 49
                            paquete = "mydata"
                        Case Is = 50
                            paquete = "navigation"
                        Case Is = 51
                            paquete = "nReserva8"
                        Case Is = 52
                            paquete = "nReserva9"
                        Case Is = 53
                            paquete = "oasis.pictures"
                        Case Is = 54
                            paquete = "oasis"
                        Case Is = 55
                            paquete = "other.fm_transmitter"
                        Case Is = 56
                            paquete = "other.highway_drive"
                        Case Is = 57
                            paquete = "other"
                        Case Is = 58
                            paquete = "patch"
                        Case Is = 59
                            paquete = "phone"
                        Case Is = 60
                            paquete = "poi"
                        Case Is = 61
                            paquete = "project"
                        Case Is = 62
                            paquete = "power"
                        Case Is = 63
                            paquete = "rawdisplay"
                        Case Is = 64
                            paquete = "regional"
                        Case Is = 65
                            paquete = "roadsign_sprites"
                        Case Is = 66
                            paquete = "roundaboutcam"
                        Case Is = 67
                            paquete = "route.histspeed"
                        Case Is = 68
                            paquete = "route.histspeed.timeslice"
                        Case Is = 69
                            paquete = "route"
                        Case Is = 70
                            paquete = "rReserva10"
                        Case Is = 71
                            paquete = "rReserva11"
                        Case Is = 72
                            paquete = "rReserva12"
                        Case Is = 73
                            paquete = "scheduler"
                        Case Is = 74
                            paquete = "screen"
                        Case Is = 75
                            paquete = "settings"
                        Case Is = 76
                            paquete = "shutdown_time"
                        Case Is = 77
                            paquete = "smartzoom"
                        Case Is = 78
                            paquete = "sound.announcer"
                        Case Is = 79
                            paquete = "sound.speech"
                        Case Is = 80
                            paquete = "sound.voice"
                        Case Is = 81
                            paquete = "sound"
                        Case Is = 82
                            ' The category fragment names use ".." as in the merge loop. This path
                            ' generates no header, so the colon form reaches sys.txt only if a
                            ' fragment contains it.
                            paquete = "speedcam_category..0"
                        Case Is = 83
                            paquete = "speedcam_category..1"
                        Case Is = 84
                            paquete = "speedcam_category..2"
                        Case Is = 85
                            paquete = "speedcam_category..3"
                        Case Is = 86
                            paquete = "speedcam_category..4"
                        Case Is = 87
                            paquete = "speedcam_category..5"
                        Case Is = 88
                            paquete = "speedcam_category..6"
                        Case Is = 89
                            paquete = "speedcam_category..7"
                        Case Is = 90
                            paquete = "speedcam_category..8"
                        Case Is = 91
                            paquete = "speedcam_category..9"
                        Case Is = 92
                            paquete = "speedcam_category..10"
                        Case Is = 93
                            paquete = "speedcam_category..11"
                        Case Is = 94
                            paquete = "speedcam_category..12"
                        Case Is = 95
                            paquete = "speedcam_category..13"
                        Case Is = 96
                            paquete = "speedcam_category..14"
                        Case Is = 97
                            paquete = "speedcam_category..15"
                        Case Is = 98
                            paquete = "speedcam_category..16"
                        Case Is = 99
                            paquete = "speedcam_category..17"
                        Case Is = 100
                            paquete = "speedcam_category..18"
                        Case Is = 101
                            paquete = "speedcam_category..19"
                        Case Is = 102
                            paquete = "speedcam_category..20"
                        Case Is = 103
                            paquete = "speedcam_category..21"
                        Case Is = 104
                            paquete = "speedcam_category..22"
                        Case Is = 105
                            paquete = "speedcam_category..23"
                        Case Is = 106
                            paquete = "speedcam_category..24"
                        Case Is = 107
                            paquete = "speedcam_category..25"
                        Case Is = 108
                            paquete = "speedcam_category..26"
                        Case Is = 109
                            paquete = "speedcam_category..27"
                        Case Is = 110
                            paquete = "speedcam_category..28"
                        Case Is = 111
                            paquete = "speedcam_category..29"
                        Case Is = 112
                            paquete = "speedcam_category..30"
                        Case Is = 113
                            paquete = "speedcam_category..31"
                        Case Is = 114
                            paquete = "speedcam_category..32"
                        Case Is = 115
                            paquete = "speedcam_category..33"
                        Case Is = 116
                            paquete = "speedcam_category..34"
                        Case Is = 117
                            paquete = "speedcam_category..35"
                        Case Is = 118
                            paquete = "speedcam_category..36"
                        Case Is = 119
                            paquete = "speedcam_category..37"
                        Case Is = 120
                            paquete = "speedcam_category..38"
                        Case Is = 121
                            paquete = "speedcam_category..39"
                        Case Is = 122
                            paquete = "speedcam_category..40"
                        Case Is = 123
                            paquete = "speedcam_category..41"
                        Case Is = 124
                            paquete = "speedcam_category..42"
                        Case Is = 125
                            paquete = "speedcam_category..43"
                        Case Is = 126
                            paquete = "speedcam_category..44"
                        Case Is = 127
                            paquete = "speedcam_category..45"
                        Case Is = 128
                            paquete = "speedcam_category..46"
                        Case Is = 129
                            paquete = "speedcam_category..47"
                        Case Is = 130
                            paquete = "speedcam_category..48"
                        Case Is = 131
                            paquete = "speedcam_category..49"
                        Case Is = 132
                            paquete = "speedcam_category..50"
                        Case Is = 133
                            paquete = "speedcam_category..51"
                        Case Is = 134
                            paquete = "speedcam_category..52"
                        Case Is = 135
                            paquete = "speedcam_category..53"
                        Case Is = 136
                            paquete = "speedcam_category..54"
                        Case Is = 137
                            paquete = "speedcam_category..55"
                        Case Is = 138
                            paquete = "speedcam_category..56"
                        Case Is = 139
                            paquete = "speedcam_category..57"
                        Case Is = 140
                            paquete = "speedcam_category..58"
                        Case Is = 141
                            paquete = "speedcam_category..59"
                        Case Is = 142
                            paquete = "speedcam_category..60"
                        Case Is = 143
                            paquete = "speedcam_category..61"
                        Case Is = 144
                            paquete = "speedcam_category..62"
                        Case Is = 145
                            paquete = "speedcam_category..63"
                        Case Is = 146
                            paquete = "speedcam"
                        Case Is = 147
                            paquete = "sReserva13"
                        Case Is = 148
                            paquete = "sReserva14"
                        Case Is = 149
                            paquete = "sReserva15"
                        Case Is = 150
                            paquete = "strapon"
                        Case Is = 151
                            paquete = "swid"
                        Case Is = 152
                            paquete = "switchmap"
                        Case Is = 153
                            paquete = "timezone"
                        Case Is = 154
                            paquete = "tmc"
                        Case Is = 155
                            paquete = "traffic.settings"
                        Case Is = 156
                            paquete = "tripcomputer"
                        Case Is = 157
                            paquete = "truck"
                        Case Is = 158
                            paquete = "tts"
                        Case Is = 159
                            paquete = "utility"
                        Case Is = 160
                            paquete = "Vmc_voice"
                        Case Is = 161
                            paquete = "Volume_channels"
                        Case Is = 162
                            paquete = "warning.driveralert.settings"
                        Case Is = 163
                            paquete = "warning"
                    End Select
                    Dim ln As String
                    ' Collapses doubled backslashes in the shared rutrabajo field. The sys.tmp
                    ' check and the deletion at the end of the handler then use the collapsed
                    ' path. This runs on every pass.
                    rutrabajo = rutrabajo.Replace("\\", "\")
                    ' The fragment is copied whole, its first line included, with no header or
                    ' blank line added. WriteLine adds one line break after it, so a fragment that
                    ' ends in a line break leaves a blank line.
                    If System.IO.File.Exists(rutrabajo & "\" & paquete & ".tmp") Then
                        sr2 = New StreamReader(rutrabajo & "\" & paquete & ".tmp")
                        ' ReadToEnd keeps the fragment's own line breaks, so its lines reach
                        ' sys.txt unchanged and in order.
                        ln = sr2.ReadToEnd
                        sw.WriteLine(ln)
                        sw.Flush()
                        ' Each fragment reader is closed before the next name is tried, so at most
                        ' one fragment is open at a time in this path.
                        sr2.Close()
                    End If
                    contador += 1
                Loop Until contador > 163
            End If

            ' Third pass: copies the sections of sys.tmp whose names are not among the 163, in
            ' template order, after all listed sections. Listed sections were already written
            ' above, so their lines are read here and ignored.
            If System.IO.File.Exists(rutrabajo & "\sys.tmp") Then
                ' linea walks sys.tmp once, from top to bottom; unlike the first pass, nothing is
                ' reopened per section.
                Dim linea As String
                ' cont6 starts at 0 and is cleared at the end of every pass, so only the copy loop
                ' can make the outer loop skip its read.
                Dim cont6 As Integer

                ' A new reader that starts from the first line, since the first pass closed its
                ' own.
                sr = New StreamReader(rutrabajo & "\sys.tmp")
                linea = sr.ReadLine

                ' The loop ends at the end of sys.tmp. Each pass either consumes one line at the
                ' bottom or, after a copied body, keeps the line that ended it.
                Do While linea IsNot Nothing
                    ' Lines without "[" are body lines and fall through to the read at the bottom.
                    ' Any lines before the first header are skipped the same way.
                    cntx = InStr(linea, "[", CompareMethod.Text)
                    If cntx <> 0 Then
                        Dim linea1, linea2 As String
                        ' Text up to and including the last "[". It is "[" only when the line's
                        ' single "[" is its first character.
                        linea1 = Mid$(linea, 1, InStrRev(linea, "[", , CompareMethod.Text) + 0)
                        ' InStrRev with an empty search string returns its start position, which
                        ' defaults to the string's length, so linea2 is the last character.
                        ' "[gps]" passes both tests; "[gps] " and "x[gps]" do not.
                        linea2 = Mid$(linea, InStrRev(linea, "", , CompareMethod.Text) + 0)
                        ' Only a line that is exactly one bracketed name passes. Other lines
                        ' containing "[", such as "a=[x]" or "[gps] ;note", are treated as body
                        ' lines and skipped.
                        If linea1 = "[" AndAlso linea2 = "]" Then
                            ' Strips the brackets, so "[speedcam_category:5]" becomes
                            ' "speedcam_category:5", the colon form used in headers.
                            linea = Mid$(linea, InStrRev(linea, "[", , CompareMethod.Text) + 1)
                            linea = Mid$(linea, 1, InStrRev(linea, "]", , CompareMethod.Text) - 1)
                            ' n is the found flag and is reset for every header; o2 steps through
                            ' the 163 names.
                            Dim n As Integer = 0
                            Dim o2 As Integer = 1
                            ' n becomes 1 when the name equals one of the 163. "=" ignores case
                            ' under Option Compare Text. All 163 Cases are checked even after a
                            ' match.
                            Do
                                Select Case o2
                                    ' Each step checks one name, so the order of these Cases does
                                    ' not affect the result; only the set of names matters, unlike
                                    ' the first two lists, where order sets the output order.
                                    Case Is = 1
                                        If linea = "2d" Then n = 1
                                    Case Is = 2
                                        If linea = "3dcar" Then n = 1
                                    Case Is = 3
                                        If linea = "3d_config" Then n = 1
                                    Case Is = 4
                                        If linea = "3d" Then n = 1
                                    Case Is = 5
                                        If linea = "8Reserva1" Then n = 1
                                    Case Is = 6
                                        If linea = "9Reserva2" Then n = 1
                                    Case Is = 7
                                        If linea = "camera11" Then n = 1
                                    Case Is = 8
                                        If linea = "camera1" Then n = 1
                                    Case Is = 9
                                        If linea = "camera21" Then n = 1
                                    Case Is = 10
                                        If linea = "camera2" Then n = 1
                                    Case Is = 11
                                        If linea = "camera31" Then n = 1
                                    Case Is = 12
                                        If linea = "camera3" Then n = 1
                                    Case Is = 13
                                        If linea = "camera.intersection_zoom" Then n = 1
                                    Case Is = 14
                                        If linea = "camera.roundabout" Then n = 1
                                    Case Is = 15
                                        If linea = "camera" Then n = 1
                                    Case Is = 16
                                        If linea = "config" Then n = 1
                                    Case Is = 17
                                        If linea = "debug" Then n = 1
                                    Case Is = 18
                                        If linea = "defaults" Then n = 1
                                    Case Is = 19
                                        If linea = "device" Then n = 1
                                    Case Is = 20
                                        If linea = "dynamiccompressor" Then n = 1
                                    Case Is = 21
                                        If linea = "eReserva3" Then n = 1
                                    Case Is = 22
                                        If linea = "eReserva4" Then n = 1
                                    Case Is = 23
                                        If linea = "eReserva5" Then n = 1
                                    Case Is = 24
                                        If linea = "extprograms" Then n = 1
                                    Case Is = 25
                                        If linea = "favorites" Then n = 1
                                    Case Is = 26
                                        If linea = "feature" Then n = 1
                                    Case Is = 27
                                        If linea = "folders" Then n = 1
                                    Case Is = 28
                                        If linea = "gps" Then n = 1
                                    Case Is = 29
                                        If linea = "gx" Then n = 1
                                    Case Is = 30
                                        If linea = "Homework" Then n = 1
                                    Case Is = 31
                                        If linea = "icon_manager" Then n = 1
                                    Case Is = 32
                                        If linea = "interface" Then n = 1
                                    Case Is = 33
                                        If linea = "itiner" Then n = 1
                                    Case Is = 34
                                        If linea = "keyboard" Then n = 1
                                    Case Is = 35
                                        If linea = "kml" Then n = 1
                                    Case Is = 36
                                        If linea = "kReserva6" Then n = 1
                                    Case Is = 37
                                        If linea = "kReserva7" Then n = 1
                                    Case Is = 38
                                        If linea = "loading" Then n = 1
                                    Case Is = 39
                                        If linea = "local" Then n = 1
                                    Case Is = 40
                                        If linea = "lua" Then n = 1
                                    Case Is = 41
                                        If linea = "Mapchanger" Then n = 1
                                    Case Is = 42
                                        If linea = "mapswitch" Then n = 1
                                    Case Is = 43
                                        If linea = "map_update_checker" Then n = 1
                                    Case Is = 44
                                        If linea = "map" Then n = 1
                                    Case Is = 45
                                        If linea = "modules" Then n = 1
                                    Case Is = 46
                                        If linea = "msnd" Then n = 1
                                    Case Is = 47
                                        If linea = "mydata.smart_history" Then n = 1
                                    Case Is = 48
                                        If linea = "mydata.tracks" Then n = 1
                                    Case Is = 49
                                        If linea = "mydata" Then n = 1
                                    Case Is = 50
                                        If linea = "navigation" Then n = 1
                                    Case Is = 51
                                        If linea = "nReserva8" Then n = 1
                                    Case Is = 52
                                        If linea = "nReserva9" Then n = 1
                                    Case Is = 53
                                        If linea = "oasis.pictures" Then n = 1
                                    Case Is = 54
                                        If linea = "oasis" Then n = 1
                                    Case Is = 55
                                        If linea = "other.fm_transmitter" Then n = 1
                                    Case Is = 56
                                        If linea = "other.highway_drive" Then n = 1
                                    Case Is = 57
                                        If linea = "other" Then n = 1
                                    Case Is = 58
                                        If linea = "patch" Then n = 1
                                    Case Is = 59
                                        If linea = "phone" Then n = 1
                                    Case Is = 60
                                        If linea = "poi" Then n = 1
                                    Case Is = 61
                                        If linea = "project" Then n = 1
                                    Case Is = 62
                                        If linea = "power" Then n = 1
                                    Case Is = 63
                                        If linea = "rawdisplay" Then n = 1
                                    Case Is = 64
                                        If linea = "regional" Then n = 1
                                    Case Is = 65
                                        If linea = "roadsign_sprites" Then n = 1
                                    Case Is = 66
                                        If linea = "roundaboutcam" Then n = 1
                                    Case Is = 67
                                        If linea = "route.histspeed" Then n = 1
                                    Case Is = 68
                                        If linea = "route.histspeed.timeslice" Then n = 1
                                    Case Is = 69
                                        If linea = "route" Then n = 1
                                    Case Is = 70
                                        If linea = "rReserva10" Then n = 1
                                    Case Is = 71
                                        If linea = "rReserva11" Then n = 1
                                    Case Is = 72
                                        If linea = "rReserva12" Then n = 1
                                    Case Is = 73
                                        If linea = "scheduler" Then n = 1
                                    Case Is = 74
                                        If linea = "screen" Then n = 1
                                    Case Is = 75
                                        If linea = "settings" Then n = 1
                                    Case Is = 76
                                        If linea = "shutdown_time" Then n = 1
                                    Case Is = 77
                                        If linea = "smartzoom" Then n = 1
                                    Case Is = 78
                                        If linea = "sound.announcer" Then n = 1
                                    Case Is = 79
                                        If linea = "sound.speech" Then n = 1
                                    Case Is = 80
                                        If linea = "sound.voice" Then n = 1
                                    Case Is = 81
                                        If linea = "sound" Then n = 1
                                    Case Is = 82
                                        ' The colon form is compared here, because that is how the
                                        ' names appear in sys.tmp headers; the ".." forms belong
                                        ' only to fragment file names.
                                        If linea = "speedcam_category:0" Then n = 1
                                    Case Is = 83
                                        If linea = "speedcam_category:1" Then n = 1
                                    Case Is = 84
                                        If linea = "speedcam_category:2" Then n = 1
                                    Case Is = 85
                                        If linea = "speedcam_category:3" Then n = 1
                                    Case Is = 86
                                        If linea = "speedcam_category:4" Then n = 1
                                    Case Is = 87
                                        If linea = "speedcam_category:5" Then n = 1
                                    Case Is = 88
                                        If linea = "speedcam_category:6" Then n = 1
                                    Case Is = 89
                                        If linea = "speedcam_category:7" Then n = 1
                                    Case Is = 90
                                        If linea = "speedcam_category:8" Then n = 1
                                    Case Is = 91
                                        If linea = "speedcam_category:9" Then n = 1
                                    Case Is = 92
                                        If linea = "speedcam_category:10" Then n = 1
                                    Case Is = 93
                                        If linea = "speedcam_category:11" Then n = 1
                                    Case Is = 94
                                        If linea = "speedcam_category:12" Then n = 1
                                    Case Is = 95
                                        If linea = "speedcam_category:13" Then n = 1
                                    Case Is = 96
                                        If linea = "speedcam_category:14" Then n = 1
                                    Case Is = 97
                                        If linea = "speedcam_category:15" Then n = 1
                                    Case Is = 98
                                        If linea = "speedcam_category:16" Then n = 1
                                    Case Is = 99
                                        If linea = "speedcam_category:17" Then n = 1
                                    Case Is = 100
                                        If linea = "speedcam_category:18" Then n = 1
                                    Case Is = 101
                                        If linea = "speedcam_category:19" Then n = 1
                                    Case Is = 102
                                        If linea = "speedcam_category:20" Then n = 1
                                    Case Is = 103
                                        If linea = "speedcam_category:21" Then n = 1
                                    Case Is = 104
                                        If linea = "speedcam_category:22" Then n = 1
                                    Case Is = 105
                                        If linea = "speedcam_category:23" Then n = 1
                                    Case Is = 106
                                        If linea = "speedcam_category:24" Then n = 1
                                    Case Is = 107
                                        If linea = "speedcam_category:25" Then n = 1
                                    Case Is = 108
                                        If linea = "speedcam_category:26" Then n = 1
                                    Case Is = 109
                                        If linea = "speedcam_category:27" Then n = 1
                                    Case Is = 110
                                        If linea = "speedcam_category:28" Then n = 1
                                    Case Is = 111
                                        If linea = "speedcam_category:29" Then n = 1
                                    Case Is = 112
                                        If linea = "speedcam_category:30" Then n = 1
                                    Case Is = 113
                                        If linea = "speedcam_category:31" Then n = 1
                                    Case Is = 114
                                        If linea = "speedcam_category:32" Then n = 1
                                    Case Is = 115
                                        If linea = "speedcam_category:33" Then n = 1
                                    Case Is = 116
                                        If linea = "speedcam_category:34" Then n = 1
                                    Case Is = 117
                                        If linea = "speedcam_category:35" Then n = 1
                                    Case Is = 118
                                        If linea = "speedcam_category:36" Then n = 1
                                    Case Is = 119
                                        If linea = "speedcam_category:37" Then n = 1
                                    Case Is = 120
                                        If linea = "speedcam_category:38" Then n = 1
                                    Case Is = 121
                                        If linea = "speedcam_category:39" Then n = 1
                                    Case Is = 122
                                        If linea = "speedcam_category:40" Then n = 1
                                    Case Is = 123
                                        If linea = "speedcam_category:41" Then n = 1
                                    Case Is = 124
                                        If linea = "speedcam_category:42" Then n = 1
                                    Case Is = 125
                                        If linea = "speedcam_category:43" Then n = 1
                                    Case Is = 126
                                        If linea = "speedcam_category:44" Then n = 1
                                    Case Is = 127
                                        If linea = "speedcam_category:45" Then n = 1
                                    Case Is = 128
                                        If linea = "speedcam_category:46" Then n = 1
                                    Case Is = 129
                                        If linea = "speedcam_category:47" Then n = 1
                                    Case Is = 130
                                        If linea = "speedcam_category:48" Then n = 1
                                    Case Is = 131
                                        If linea = "speedcam_category:49" Then n = 1
                                    Case Is = 132
                                        If linea = "speedcam_category:50" Then n = 1
                                    Case Is = 133
                                        If linea = "speedcam_category:51" Then n = 1
                                    Case Is = 134
                                        If linea = "speedcam_category:52" Then n = 1
                                    Case Is = 135
                                        If linea = "speedcam_category:53" Then n = 1
                                    Case Is = 136
                                        If linea = "speedcam_category:54" Then n = 1
                                    Case Is = 137
                                        If linea = "speedcam_category:55" Then n = 1
                                    Case Is = 138
                                        If linea = "speedcam_category:56" Then n = 1
                                    Case Is = 139
                                        If linea = "speedcam_category:57" Then n = 1
                                    Case Is = 140
                                        If linea = "speedcam_category:58" Then n = 1
                                    Case Is = 141
                                        If linea = "speedcam_category:59" Then n = 1
                                    Case Is = 142
                                        If linea = "speedcam_category:60" Then n = 1
                                    Case Is = 143
                                        If linea = "speedcam_category:61" Then n = 1
                                    Case Is = 144
                                        If linea = "speedcam_category:62" Then n = 1
                                    Case Is = 145
                                        If linea = "speedcam_category:63" Then n = 1
                                    Case Is = 146
                                        If linea = "speedcam" Then n = 1
                                    Case Is = 147
                                        If linea = "sReserva13" Then n = 1
                                    Case Is = 148
                                        If linea = "sReserva14" Then n = 1
                                    Case Is = 149
                                        If linea = "sReserva15" Then n = 1
                                    Case Is = 150
                                        If linea = "strapon" Then n = 1
                                    Case Is = 151
                                        If linea = "swid" Then n = 1
                                    Case Is = 152
                                        If linea = "switchmap" Then n = 1
                                    Case Is = 153
                                        If linea = "timezone" Then n = 1
                                    Case Is = 154
                                        If linea = "tmc" Then n = 1
                                    Case Is = 155
                                        If linea = "traffic.settings" Then n = 1
                                    Case Is = 156
                                        If linea = "tripcomputer" Then n = 1
                                    Case Is = 157
                                        If linea = "truck" Then n = 1
                                    Case Is = 158
                                        If linea = "tts" Then n = 1
                                    Case Is = 159
                                        If linea = "utility" Then n = 1
                                    Case Is = 160
                                        If linea = "Vmc_voice" Then n = 1
                                    Case Is = 161
                                        If linea = "Volume_channels" Then n = 1
                                    Case Is = 162
                                        If linea = "warning.driveralert.settings" Then n = 1
                                    Case Is = 163
                                        If linea = "warning" Then n = 1
                                End Select
                                o2 += 1
                            Loop Until o2 > 163
                            ' Unknown section: its header and body are copied as they stand, blank
                            ' lines included, until a line containing "[".
                            If n = 0 Then
                                ' Each clean header is looked up on its own, so a template with
                                ' two "[myext]" sections has both copied, while a repeated listed
                                ' section is skipped both times. The clean-header test required
                                ' exactly "[" + name + "]", so rebuilding the header gives back
                                ' the template's line.
                                sw.WriteLine("")
                                sw.WriteLine("[" & linea & "]")
                                sw.Flush()
                                ' Example: "[myext]", "a=1", "", "[map]" writes "", "[myext]",
                                ' "a=1", "" and leaves linea at "[map]" for the next pass of the
                                ' outer loop.
                                linea = sr.ReadLine
                                Do While linea IsNot Nothing
                                    cntx = InStr(linea, "[", CompareMethod.Text)
                                    If cntx <> 0 Then Exit Do
                                    sw.WriteLine(linea)
                                    sw.Flush()
                                    linea = sr.ReadLine
                                    ' Setting cont6 to 1 means linea already holds the line that
                                    ' ended the body, possibly the next header. The outer loop
                                    ' then examines that line instead of reading past it.
                                    cont6 = 1
                                Loop
                            End If
                        End If
                    End If
                    If cont6 = 0 Then
                        linea = sr.ReadLine
                    End If
                    ' Cleared so the next pass reads a fresh line unless the copy loop sets it
                    ' again.
                    cont6 = 0
                Loop
                ' The third pass is the last reader of sys.tmp in this handler.
                sr.Close()
            End If

            ' Footer lines start with ";", like the template's commented lines. The footer is
            ' written only for codes 5, 0 and 1. Idioma was read from LangSPPC in this handler
            ' only if sys.txt already existed; otherwise the field keeps its earlier value.
            If Idioma = 5 Then
                ' The footer is written after the third pass, so it is the last text in sys.txt
                ' whichever path built the sections.
                sw.WriteLine("")
                sw.WriteLine(";  ---------------------------------------------------------------------")
                sw.WriteLine(";  |  Creado con SysConfigurator 2.0.1.1 por Seldelio - ObnoRio.      |")
                sw.WriteLine(";  |          www.obnorio.example  -  www.cyronia.example          |")
                sw.WriteLine(";  ---------------------------------------------------------------------")
            End If
            ' English variant with the same five lines: blank line, border, credit line, second
            ' text line, border.
            If Idioma = 0 Then
                sw.WriteLine("")
                sw.WriteLine(";  ---------------------------------------------------------------------")
                sw.WriteLine(";  |  Created with SysConfigurator 2.0.1.1 by Seldelio to ObnoRio.    |")
                sw.WriteLine(";  |          www.obnorio.example  -  www.cyronia.example          |")
                sw.WriteLine(";  ---------------------------------------------------------------------")
            End If
            ' French variant with the same five-line layout.
            If Idioma = 1 Then
                sw.WriteLine("")
                sw.WriteLine(";  ---------------------------------------------------------------------")
                sw.WriteLine(";  |    Créé avec SysConfigurator 2.0.1.1 par Seldelio pour Obnorio.  |")
                sw.WriteLine(";  |          www.obnorio.example  -  www.cyronia.example          |")
                sw.WriteLine(";  ---------------------------------------------------------------------")
            End If

            ' Closing here writes any buffered data and releases sys.txt before the temporary
            ' files are removed.
            sw.Close()

            ' Hides the buttons once sys.txt is written. Button18 is not in this list.
            btnBrowseFolders.Visible = False
            ' Hiding the folder button as well means this handler cannot be started again from the
            ' form while it stays hidden.
            Button1.Visible = False
            Button2.Visible = False
            Button3.Visible = False
            Button4.Visible = False
            Button5.Visible = False
            Button6.Visible = False
            Button7.Visible = False
            Button8.Visible = False
            Button9.Visible = False
            Button10.Visible = False
            Button11.Visible = False
            Button12.Visible = False
            Button13.Visible = False
            Button14.Visible = False
            Button15.Visible = False
            Button16.Visible = False
            Button17.Visible = False
            Button19.Visible = False
            Button20.Visible = False

            ' The Try covers only the folder removal; the language read and the message below run
            ' whether it succeeds or not.
            Try

                ' GetTempPath already ends with a backslash, so pth contains a doubled separator,
                ' which Windows path parsing accepts. The folder is deleted permanently, not sent
                ' to the recycle bin.
                Dim pth As String = System.IO.Path.GetTempPath & "\sysconfigurator"
                ' Every failure is swallowed, a missing folder included, so the success message
                ' still appears. With OnlyErrorDialogs an error dialog may still be shown before
                ' the exception is caught.
                My.Computer.FileSystem.DeleteDirectory(pth, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            Catch ex As Exception
            End Try


            ' File.Exists is false for a directory, so this deletes only when rutrabajo names a
            ' file.
            If System.IO.File.Exists(rutrabajo) Then System.IO.File.Delete(rutrabajo)
            ' Read again because the earlier read happens only when sys.txt already existed.
            Idioma = 5
            ' The same default-then-read sequence as at the overwrite prompt, so the message
            ' follows the current first line of LangSPPC.
            If System.IO.File.Exists(LangSPPC) Then
                Dim idiomas As New StreamReader(LangSPPC)
                Idioma = idiomas.ReadLine
                idiomas.Close()
            End If
            ' No message is shown for codes other than 5, 0 and 1.
            If Idioma = 5 Then MsgBox("El archivo sys.txt se ha creado en" & vbCrLf & FolderBrowserDialog1.SelectedPath, MsgBoxStyle.Information)
            ' SelectedPath is the chosen folder itself, without the "\sys.txt" that was added to
            ' archivo.
            If Idioma = 0 Then MsgBox("The file sys.txt has been created in" & vbCrLf & FolderBrowserDialog1.SelectedPath, MsgBoxStyle.Information)
            ' French message; since the codes exclude one another, at most one of the three
            ' messages is shown.
            If Idioma = 1 Then MsgBox("Le fichier sys.txt a été créé à" & vbCrLf & FolderBrowserDialog1.SelectedPath, MsgBoxStyle.Information)
        End If

    End Sub

End Class
