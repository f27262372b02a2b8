' Procedures here switch a set of overview controls by the contrast setting, copy the
' configuration file into a backup with a check line, restore settings from that backup and move
' the data year back to one that has a data folder. All of them share the fields of
' Definitionen.Config, and the file routines stop Ubersicht.ubersichtTimer while they touch the
' files. ZeiterfassungBakfileSchreiben builds the check line in exactly the order
' ZeiterfassungBakfileLesen recomputes it, so the two must change together.
Namespace WindowsApplication1
Partial Module Prozeduren

    ''' <summary>
    ''' Sets Enabled on the same 31 Ubersicht display controls, all on or all off, from the contrast
    ''' setting; a control added to one branch must also be added to the other.
    ''' </summary>
    Public Sub KontrastEinstellung()

        ' Only the exact string "1" enables the controls; any other value, including an empty
        ' string, falls to the disabling branch.
        If Definitionen.Config.sKontrast = "1" Then

            Ubersicht.ubersichtKatZeit_0.Enabled = True
            Ubersicht.ubersichtKatZeit_1.Enabled = True
            Ubersicht.ubersichtKatZeit_10.Enabled = True
            Ubersicht.ubersichtKatZeit_11.Enabled = True
            Ubersicht.ubersichtKatZeit_2.Enabled = True
            Ubersicht.ubersichtKatZeit_3.Enabled = True
            Ubersicht.ubersichtKatZeit_4.Enabled = True
            Ubersicht.ubersichtKatZeit_5.Enabled = True
            Ubersicht.ubersichtKatZeit_6.Enabled = True
            Ubersicht.ubersichtKatZeit_7.Enabled = True
            Ubersicht.ubersichtKatZeit_8.Enabled = True
            Ubersicht.ubersichtKatZeit_9.Enabled = True
            Ubersicht.ubersichtStopuhrZeit.Enabled = True
            Ubersicht.ubersichtTotalHeute.Enabled = True
            Ubersicht.ubersichtTotalJahr.Enabled = True
            Ubersicht.ubersichtTotalKat.Enabled = True
            Ubersicht.ubersichtUberzeitHeute.Enabled = True
            Ubersicht.ubersichtUberzeitJahr.Enabled = True
            Ubersicht.ubersichtUberzeitWoche.Enabled = True
            Ubersicht.ubersichtUKatTag_0.Enabled = True
            Ubersicht.ubersichtUKatTotal_0.Enabled = True
            Ubersicht.ubersichtUKatTotal_1.Enabled = True
            Ubersicht.ubersichtUKatTotal_2.Enabled = True
            Ubersicht.ubersichtUKatTotal_3.Enabled = True
            Ubersicht.ubersichtUKatTotal_4.Enabled = True
            Ubersicht.ubersichtUKatTotal_5.Enabled = True
            Ubersicht.ubersichtUKatTotal_6.Enabled = True
            Ubersicht.ubersichtUKatTotal_7.Enabled = True
            Ubersicht.ubersichtUKatTotal_8.Enabled = True
            Ubersicht.ubersichtWoche.Enabled = True
            Ubersicht.ubersichtZeit.Enabled = True

        Else

            Ubersicht.ubersichtKatZeit_0.Enabled = False
            Ubersicht.ubersichtKatZeit_1.Enabled = False
            Ubersicht.ubersichtKatZeit_10.Enabled = False
            Ubersicht.ubersichtKatZeit_11.Enabled = False
            Ubersicht.ubersichtKatZeit_2.Enabled = False
            Ubersicht.ubersichtKatZeit_3.Enabled = False
            Ubersicht.ubersichtKatZeit_4.Enabled = False
            Ubersicht.ubersichtKatZeit_5.Enabled = False
            Ubersicht.ubersichtKatZeit_6.Enabled = False
            Ubersicht.ubersichtKatZeit_7.Enabled = False
            Ubersicht.ubersichtKatZeit_8.Enabled = False
            Ubersicht.ubersichtKatZeit_9.Enabled = False
            Ubersicht.ubersichtStopuhrZeit.Enabled = False
            Ubersicht.ubersichtTotalHeute.Enabled = False
            Ubersicht.ubersichtTotalJahr.Enabled = False
            Ubersicht.ubersichtTotalKat.Enabled = False
            Ubersicht.ubersichtUberzeitHeute.Enabled = False
            Ubersicht.ubersichtUberzeitJahr.Enabled = False
            Ubersicht.ubersichtUberzeitWoche.Enabled = False
            Ubersicht.ubersichtUKatTag_0.Enabled = False
            Ubersicht.ubersichtUKatTotal_0.Enabled = False
            Ubersicht.ubersichtUKatTotal_1.Enabled = False
            Ubersicht.ubersichtUKatTotal_2.Enabled = False
            Ubersicht.ubersichtUKatTotal_3.Enabled = False
            Ubersicht.ubersichtUKatTotal_4.Enabled = False
            Ubersicht.ubersichtUKatTotal_5.Enabled = False
            Ubersicht.ubersichtUKatTotal_6.Enabled = False
            Ubersicht.ubersichtUKatTotal_7.Enabled = False
            Ubersicht.ubersichtUKatTotal_8.Enabled = False
            Ubersicht.ubersichtWoche.Enabled = False
            Ubersicht.ubersichtZeit.Enabled = False

        End If

    End Sub
    Public Sub ZeiterfassungBakfileSchreiben()

        Dim sDontTouch                  As System.IO.StreamReader
        Dim sTouch                      As System.IO.StreamWriter
        Dim sLine1                      As String
        Dim sLine2                      As String
        Dim sLine3                      As String
        Dim sLine4                      As String
        Dim sLine5                      As String
        Dim sLine6                      As String
        Dim sLine7                      As String
        Dim sLine8                      As String
        Dim sLine9                      As String

        ' The timer is paused while both files are open and is started again only after the backup
        ' has been closed.
        Ubersicht.ubersichtTimer.Stop()

        sDontTouch = My.Computer.FileSystem.OpenTextFileReader(Definitionen.sZeitSysDirectory & "\Zeiterfassung." & "con")
                sLine1 = sDontTouch.ReadLine                                                                     'Database directory
                sLine2 = sDontTouch.ReadLine                                                                     'Backup directory
                sLine3 = sDontTouch.ReadLine                                                                     'Position für Zeit Verguetung List
                sLine4 = sDontTouch.ReadLine                                                                     'Datenbank jahr
                sLine5 = sDontTouch.ReadLine                                                                     'License Code
                sLine6 = sDontTouch.ReadLine                                                                     'Form Zoom
                sLine7 = sDontTouch.ReadLine                                                                     'Form Position
                sLine8 = sDontTouch.ReadLine                                                                     'Stopzeit vom letzen Start in millisekunden
                sLine9 = sDontTouch.ReadLine                                                                     'Kontrast Einstellung
        sDontTouch.Close()

        '===================================================================================================================================================================================

        sTouch = My.Computer.FileSystem.OpenTextFileWriter(Definitionen.sZeitSysDirectory & "\Zeiterfassung." & "bak", False)

            sTouch.WriteLine(sLine1)                                                                             'Database directory
            sTouch.WriteLine(sLine2)                                                                             'Backup directory
            ' Writes an empty line where the .con file holds the position for the Verguetung list,
            ' so a restore leaves that setting empty.
            sTouch.WriteLine("")
            sTouch.WriteLine(sLine4)                                                                             'Datenbank jahr
            sTouch.WriteLine(sLine5)                                                                             'License Code
            sTouch.WriteLine(sLine6)                                                                             'Form Zoom
            sTouch.WriteLine(sLine7)                                                                             'Form Position
            ' Writes an empty line in place of the stored stop time, so a restore clears that
            ' value as well.
            sTouch.WriteLine("")
            sTouch.WriteLine(Microsoft.VisualBasic.Left(sLine9, 1) & sLine1 & sLine2 & sLine4 & sLine5 & sLine6 & sLine7)
        sTouch.Close()

        Ubersicht.ubersichtTimer.Start()

    End Sub
    ''' <summary>
    ''' Loads all nine configuration fields from Zeiterfassung.bak and ends the program if the check
    ''' line written by ZeiterfassungBakfileSchreiben does not match the restored values.
    ''' </summary>
    Public Sub ZeiterfassungBakfileLesen()

        Dim sDontTouch                  As System.IO.StreamReader


        Ubersicht.ubersichtTimer.Stop()
        ' The beep sounds on every restore, before the file is read.
        Beep()

        sDontTouch = My.Computer.FileSystem.OpenTextFileReader(Definitionen.sZeitSysDirectory & "\Zeiterfassung.bak")
                ' The fields are assigned in the same line order ZeiterfassungBakfileSchreiben
                ' writes; sZeitVerg and sStopZeitSpeicher receive the blank lines written there.
                Definitionen.Config.sDatenDir = sDontTouch.ReadLine
                Definitionen.Config.sBackupDir = sDontTouch.ReadLine
                Definitionen.Config.sZeitVerg = sDontTouch.ReadLine
                Definitionen.Config.sDatenJahr = sDontTouch.ReadLine
                Definitionen.Config.sLizenzCode = sDontTouch.ReadLine
                Definitionen.Config.sFormZoom = sDontTouch.ReadLine
                Definitionen.Config.sFormPosition = sDontTouch.ReadLine
                Definitionen.Config.sStopZeitSpeicher = sDontTouch.ReadLine
                Definitionen.Config.sKontrastVerify = sDontTouch.ReadLine
        sDontTouch.Close()
        ' The contrast flag is taken from the first character of the check line, so the restored
        ' contrast always comes from line nine.
        Definitionen.Config.sKontrast = Microsoft.VisualBasic.Left(Definitionen.Config.sKontrastVerify, 1)

        ' A check line of zero or one character skips verification and keeps the restored values
        ' unchecked.
        If Len(Definitionen.Config.sKontrastVerify) > 1 Then
            ' Rebuilds the check string from the restored fields in the writer's order; "1ABCDEF"
            ' passes only if the first character is "1" and the six fields join to "ABCDEF".
            If Not Definitionen.Config.sKontrastVerify = Definitionen.Config.sKontrast & Definitionen.Config.sDatenDir & Definitionen.Config.sBackupDir & Definitionen.Config.sDatenJahr & Definitionen.Config.sLizenzCode & Definitionen.Config.sFormZoom & Definitionen.Config.sFormPosition Then
                Beep()
                ' After the message is closed, End stops the whole application at once, so the
                ' timer is not restarted.
                MessageBox.Show("Die Konfigurationsdatei der Zeiterfassung kann nicht repariert werden. Programmabbruch!", "Dateifehler")
                End
            End If
        End If


        '=====================================================================================================================================================================================================
        Ubersicht.ubersichtTimer.Start()

    End Sub
    ''' <summary>
    ''' Steps the data year back until a folder DZeit&lt;year&gt; exists under the data directory,
    ''' then saves the configuration.
    ''' </summary>
    Public Sub DatenJahrPrufen()

        Dim i                           As Integer
        Dim Zusatz                      As String

        ' Runs only when the stored year differs from the current year string and is not empty; an
        ' unchanged or empty year leaves the configuration untouched and unsaved.
        If Definitionen.sJahrNow <> Definitionen.Config.sDatenJahr And Definitionen.Config.sDatenJahr <> "" Then
            ' Allows at most 20 steps back; after an existing folder is found, the later passes
            ' find the same folder and change nothing.
            For i = 1 To 20

                Zusatz = Definitionen.Config.sDatenDir & "\DZeit" & Definitionen.Config.sDatenJahr
                If Not My.Computer.FileSystem.DirectoryExists(Zusatz) Then
                    ' Str puts a leading space before a positive number, and Right(...,4) strips
                    ' it for four-digit years: for example, "1235" gives Val 1235, minus 1 gives
                    ' Str " 1234", and Right gives "1234".
                    Definitionen.Config.sDatenJahr = Microsoft.VisualBasic.Right(Str(Val(Definitionen.Config.sDatenJahr) - 1), 4)
                End If
            Next i

            ' Saves the configuration whenever the outer condition held, even if no folder was
            ' missing and the year stayed the same.
            Call ZeitConfigSpeichern()

        End If

    End Sub
End Module
End Namespace
