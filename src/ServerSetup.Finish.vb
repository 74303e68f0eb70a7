Imports System.IO
Imports System.Text

Partial Public Class ServerSetup
    Inherits System.Windows.Forms.Form

    Private Sub ButtonFinish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonFinish.Click
        ' === Simplemente para facilitar el proceso de edición.
        Dim myIniLines As String = Settings.Ini.Text
        Dim myTablesLines As String = Settings.Tables.Text
        Dim myAcctsLines As String = Settings.Accounts.Text
        Dim myTriggersLines As String = Settings.ServTriggers.Text

        Dim iniSettings() As String = myIniLines.Split(ControlChars.Lf)
        Dim tables() As String = myTablesLines.Split(ControlChars.Lf)
        Dim accounts() As String = myAcctsLines.Split(ControlChars.Lf)
        Dim triggers() As String = myTriggersLines.Split(ControlChars.Lf)

        ' === Declaramos los StringBuilders (Algo muy parecido a StringBuffer) que van a ir acumulando todos los datos.
        Dim builderIni, builderTables, builderTriggers, builderAccounts As StringBuilder
        builderIni = New StringBuilder()
        builderTables = New StringBuilder()
        builderTriggers = New StringBuilder()
        builderAccounts = New StringBuilder()

        ' === Empezamos a editar Sphere.ini ===
        ' === CBEditSphereIni está en SERVER SETTINGS => Database. === 

        If CBEditSphereIni.Checked = True Then

            Dim k As Integer
            For k = 0 To iniSettings.Length - 1

                ' === Línea 41: [SERVRES]. Pongo AGREE=1 por encima.
                If k = 40 Then
                    builderIni.Append("AGREE=1" & ControlChars.NewLine)

                    ' === Línea 17: Nombre del servidor, depende de lo que ponga el usuario.
                ElseIf k = 16 AndAlso Settings.Ini.Lines.ElementAt(16).Contains("ServName=") Then
                    builderIni.Append("ServName=" & TextBoxServName.Text & ControlChars.NewLine)

                    ' === Línea 19: ServIP=192.168.0.100
                ElseIf k = 18 AndAlso Settings.Ini.Lines.ElementAt(18).Contains("ServIP=") Then
                    builderIni.Append("ServIP=" & TextBoxServIP.Text & ControlChars.NewLine)

                    ' === Línea 21: El puerto. Por defecto 2593. Parece que cuando más alto lo pongas, mejor.
                ElseIf k = 20 AndAlso Settings.Ini.Lines.ElementAt(20).Contains("ServPort=") Then
                    builderIni.Append("ServPort=" & NumericUpDownServPort.Text & ControlChars.NewLine)

                    ' === Línea 24. La dirección de correo electrónico del preparador del servidor o en su caso, de una peña o lo que sea.
                ElseIf k = 23 AndAlso Settings.Ini.Lines.ElementAt(23).Contains("AdminEmail=") Then
                    builderIni.Append("AdminEmail=" & TextBoxAdminMail.Text & ControlChars.NewLine)

                    ' === Línea 26. Página web del servidor.
                ElseIf k = 25 AndAlso Settings.Ini.Lines.ElementAt(25).Contains("URL=") Then
                    builderIni.Append("URL=" & TextBoxWebsite.Text & ControlChars.NewLine)

                    ' === Línea 61: MulFiles  Directorio donde tiene el juego los archivos Mul.
                ElseIf k = 60 AndAlso Settings.Ini.Lines.ElementAt(60).Contains("MulFiles=") Then
                    builderIni.Append("MulFiles=" & TextBoxUODirectory.Text & ControlChars.NewLine)

                    ' === Linea 101: AccApp=6
                ElseIf k = 100 AndAlso Settings.Ini.Lines.ElementAt(100).Contains("AccApp=") Then

                    '=== Si está seleccionado el radiobutton...
                    If RadioButtonClosed.Checked Then
                        builderIni.Append("AccApp=0" & ControlChars.NewLine)

                    ElseIf RadioButtonFree.Checked Then
                        builderIni.Append("AccApp=2" & ControlChars.NewLine)

                    ElseIf RadioButtonGuestAuto.Checked Then
                        builderIni.Append("AccApp=3" & ControlChars.NewLine)

                    ElseIf RadioButtonGuestTrial.Checked Then
                        builderIni.Append("AccApp=4" & ControlChars.NewLine)

                    ElseIf RadioButtonUnspecified.Checked Then
                        builderIni.Append("AccApp=6" & ControlChars.NewLine)

                    End If

                    '=== Línea 180: AutoResDisp=7
                ElseIf k = 179 AndAlso Settings.Ini.Lines.ElementAt(179).Contains("AutoResDisp=") Then
                    If DomainUpDownUOExpansion.Text = "High Seas" Then
                        builderIni.Append("AutoResDisp=8" & ControlChars.NewLine)

                    ElseIf DomainUpDownUOExpansion.Text = "Stygian Abyss" Then
                        builderIni.Append("AutoResDisp=7" & ControlChars.NewLine)

                    ElseIf DomainUpDownUOExpansion.Text = "Kingdom Reborn" Then
                        builderIni.Append("AutoResDisp=6" & ControlChars.NewLine)

                    ElseIf DomainUpDownUOExpansion.Text = "Mondain's Legacy" Then
                        builderIni.Append("AutoResDisp=5" & ControlChars.NewLine)

                    ElseIf DomainUpDownUOExpansion.Text = "Samurai Empire" Then
                        builderIni.Append("AutoResDisp=4" & ControlChars.NewLine)

                    ElseIf DomainUpDownUOExpansion.Text = "Age Of Shadows" Then
                        builderIni.Append("AutoResDisp=3" & ControlChars.NewLine)

                    ElseIf DomainUpDownUOExpansion.Text = "Lord Blackthorn's Revenge" Then
                        builderIni.Append("AutoResDisp=2" & ControlChars.NewLine)

                    ElseIf DomainUpDownUOExpansion.Text = "The Second Age" Then
                        builderIni.Append("AutoResDisp=1" & ControlChars.NewLine)

                    ElseIf DomainUpDownUOExpansion.Text = "Pre-T2A" Then
                        builderIni.Append("AutoResDisp=0" & ControlChars.NewLine)

                    End If

                    '=== Línea 272: CombatFlags
                ElseIf k = 271 AndAlso Settings.Ini.Lines.ElementAt(271).Contains("CombatFlags") Then

                    'Si está seleccionado predefinido.
                    If RadioButtonCombatDefault.Checked Then

                        builderIni.Append("//CombatFlags=0" & ControlChars.NewLine)

                        'Si se ha cambiado cualquiera de ellos, declararemos un string con todos los cambios y quitaremos el último |.
                    Else

                        ' Esta función se encarga de cambiar los valores.
                        CheckCombatFlags()

                        'Quitaremos el último |, el penúltimo carácter
                        CombatFlags = CombatFlags.Remove(CombatFlags.Length - 1)

                        builderIni.Append("CombatFlags=" & CombatFlags & ControlChars.NewLine)

                    End If

                    '=== Línea 283: MagicFlags
                ElseIf k = 282 AndAlso Settings.Ini.Lines.ElementAt(282).Contains("MagicFlags") Then

                    If RadioButtonMagicDefault.Checked Then
                        builderIni.Append("//MagicFlags=0" & ControlChars.NewLine)

                    Else
                        ' Esta función se encarga de cambiar los valores.
                        CheckMagicFlags()

                        'Quitaremos el último |, el penúltimo carácter
                        MagicFlags = MagicFlags.Remove(MagicFlags.Length - 1)

                        builderIni.Append("MagicFlags=" & MagicFlags & ControlChars.NewLine)

                    End If

                    ' === Línea 404: NPCAI=    Editable
                ElseIf k = 403 AndAlso Settings.Ini.Lines.ElementAt(403).Contains("NPCAI") Then

                    If RadioButtonAIDefault.Checked Then

                        builderIni.Append("//NPCAI=0" & ControlChars.NewLine)

                    Else
                        'Esta función se encarga de cambiar los valores.
                        CheckNPCAISettings()

                        NPCAI = NPCAI.Remove(NPCAI.Length - 1)

                        builderIni.Append("NPCAI=" & NPCAI & ControlChars.NewLine)

                    End If

                    ' === 504: Experimental=00000 
                ElseIf k = 503 AndAlso Settings.Ini.Lines.ElementAt(503).Contains("Experimental") Then

                    If RadioButtonEFDefault.Checked Then
                        builderIni.Append("Experimental=00000" + ControlChars.NewLine)

                    Else
                        CheckExperimentalFlags()

                        'Quitaremos el último |, el penúltimo carácter
                        Experimental = Experimental.Remove(Experimental.Length - 1)

                        builderIni.Append("Experimental=" & Experimental & ControlChars.NewLine)
                    End If


                    ' === Línea 522: OptionFlags     Acepta 64bits.
                ElseIf k = 521 AndAlso Settings.Ini.Lines.ElementAt(521).Contains("OptionFlags") Then

                    If RadioButtonOFDefault.Checked Then
                        builderIni.Append("OptionFlags=08|0200" & ControlChars.NewLine)

                    Else

                        CheckOptionFlags()

                        'Quitaremos el último |, el penúltimo carácter
                        OptionFlags = OptionFlags.Remove(OptionFlags.Length - 1)

                        builderIni.Append("OptionFlags=" & OptionFlags & ControlChars.NewLine)

                    End If


                    ' === Línea 526: FeatureT2A = 01||02|04  Sólo válidas con bit64.
                ElseIf k = 526 AndAlso Settings.Ini.Lines.ElementAt(526).Contains("FeatureT2A =") Then

                    If CheckBoxFeatureT2A.Checked Then
                        builderIni.Append("FeatureT2A = 01|02" & ControlChars.NewLine)
                    Else
                        builderIni.Append("FeatureT2A = 0" & ControlChars.NewLine)

                    End If

                    ' === Linea 531: FeatureLBR = 01||02|04  Sólo válidas con bit64.
                ElseIf k = 531 AndAlso Settings.Ini.Lines.ElementAt(531).Contains("FeatureLBR =") Then

                    If CheckBoxFeatureLBR.Checked Then
                        builderIni.Append("FeatureLBR = 01|02" & ControlChars.NewLine)
                    Else
                        builderIni.Append("FeatureLBR = 0" & ControlChars.NewLine)

                    End If

                    ' === Línea 538: FeatureAOS = 01|02|04|08|10  Sólo válidas con bit64.
                ElseIf k = 538 AndAlso Settings.Ini.Lines.ElementAt(538).Contains("FeatureAOS =") Then

                    If CheckBoxFeatureAOS.Checked Then
                        builderIni.Append("FeatureAOS = 01|02|04|08" & ControlChars.NewLine)
                    Else
                        builderIni.Append("FeatureAOS = 0" & ControlChars.NewLine)

                    End If

                    ' === Línea 543 : FeatureSE = 01|02|04
                ElseIf k = 543 AndAlso Settings.Ini.Lines.ElementAt(543).Contains("FeatureSE =") Then

                    If CheckBoxFeatureSE.Checked Then
                        builderIni.Append("FeatureSE = 01|02" & ControlChars.NewLine)
                    Else
                        builderIni.Append("FeatureSE = 0" & ControlChars.NewLine)

                    End If

                    ' === 548 : FeatureML = 01||02|04
                ElseIf k = 548 AndAlso Settings.Ini.Lines.ElementAt(548).Contains("FeatureML =") Then

                    If CheckBoxFeatureML.Checked Then
                        builderIni.Append("FeatureML = 01|02" & ControlChars.NewLine)
                    Else
                        builderIni.Append("FeatureML = 0" & ControlChars.NewLine)

                    End If

                    '=== Línea 553: FeatureKR = 01|02|04
                ElseIf k = 553 AndAlso Settings.Ini.Lines.ElementAt(553).Contains("FeatureKR =") Then

                    If CheckBoxFeatureKR.Checked Then
                        builderIni.Append("FeatureKR = 01|02" & ControlChars.NewLine)
                    Else
                        builderIni.Append("FeatureKR = 0" & ControlChars.NewLine)

                    End If

                    '=== Línea 558: FeatureSA = 01|02
                ElseIf k = 558 AndAlso Settings.Ini.Lines.ElementAt(558).Contains("FeatureSA =") Then
                    If CheckBoxFeatureSA.Checked Then
                        builderIni.Append("FeatureSA = 01" & ControlChars.NewLine)
                    Else
                        builderIni.Append("FeatureSA = 0" & ControlChars.NewLine)

                    End If

                    '=== Línea 563 : FeatureExtra = 01 | 02
                ElseIf k = 563 AndAlso Settings.Ini.Lines.ElementAt(563).Contains("FeatureExtra =") Then
                    If CheckBoxFeatureExtra.Checked Then
                        builderIni.Append("FeatureExtra = 01|02" & ControlChars.NewLine)
                    Else
                        builderIni.Append("FeatureExtra = 0" & ControlChars.NewLine)

                    End If

                    '=== Modificaciones en Sphere.ini ===

                    '=== Línea 838: Antes de [SERVERS] ponemos el nombre del servidor.
                ElseIf k = 838 AndAlso Settings.Ini.Lines.ElementAt(837).Contains("[SERVERS]") Then
                    builderIni.Append(TextBoxServName.Text & ControlChars.NewLine)

                    '=== 839: ServIP.
                ElseIf k = 839 AndAlso Settings.Ini.Lines.ElementAt(837).Contains("[SERVERS]") Then
                    builderIni.Append(TextBoxServIP.Text & ControlChars.NewLine)

                    '=== 840: ServPort
                ElseIf k = 840 AndAlso Settings.Ini.Lines.ElementAt(837).Contains("[SERVERS]") Then
                    builderIni.Append(NumericUpDownServPort.Text & ControlChars.NewLine)

                    '=== 843. ServIP donde pone la IP Pública. 
                ElseIf k = 843 AndAlso Settings.Ini.Lines.ElementAt(837).Contains("[SERVERS]") Then
                    builderIni.Append("//" & TextBoxExtIP.Text & ControlChars.NewLine)

                    '=== 844. ServPort donde pone la IP Pública. 
                ElseIf k = 844 AndAlso Settings.Ini.Lines.ElementAt(837).Contains("[SERVERS]") Then
                    builderIni.Append("//" & NumericUpDownServPort.Text & ControlChars.NewLine)

                Else
                    builderIni.Append(iniSettings(k))
                    builderIni.Append(ControlChars.Lf)

                End If
            Next

            Settings.Ini.Text = builderIni.ToString
            Dim sw As New StreamWriter(TextBoxSphereIni.Text)
            sw.WriteLine(Settings.Ini.Text)
            sw.Close()

        End If

        ' === Sphere_tables.ini ===

        If CBEditSphereTables.Checked Then

            Dim l As Integer
            For l = 0 To tables.Length - 1

                ' === Línea 32 del calco: scripts/maps/sphere_map0_ml.scp
                If l = 31 AndAlso Settings.Tables.Lines.ElementAt(31).Contains("scripts/maps/sphere_map0_ml.scp") Then
                    builderTables.Append("scripts/maps/sphere_map0_ml.scp" & ControlChars.NewLine)

                    ' === Línea 34 del calco: scripts/maps/sphere_map2.scp
                ElseIf l = 33 AndAlso Settings.Tables.Lines.ElementAt(33).Contains("scripts/maps/sphere_map2.scp") Then
                    builderTables.Append("scripts/maps/sphere_map2.scp" & ControlChars.NewLine)

                    ' === Línea 35 del Calco: scripts/maps/sphere_map3.scp
                ElseIf l = 34 AndAlso Settings.Tables.Lines.ElementAt(34).Contains("scripts/maps/sphere_map3.scp") Then
                    builderTables.Append("scripts/maps/sphere_map3.scp" & ControlChars.NewLine)

                    '=== 36 del calco: scripts/maps/sphere_map4.scp
                ElseIf l = 35 AndAlso Settings.Tables.Lines.ElementAt(35).Contains("scripts/maps/sphere_map4.scp") Then
                    builderTables.Append("scripts/maps/sphere_map4.scp" & ControlChars.NewLine)

                    '=== Inserto la línea scripts/maps/sphere_map5.scp
                ElseIf l = 36 AndAlso Settings.Tables.Lines.ElementAt(36).Contains("scripts/maps/sphere_map5.scp") Then
                    builderTables.Append("scripts/maps/sphere_map5.scp" & ControlChars.NewLine)

                    ' === Nota importante: Es la línea 38. En el IDE me marca la línea 39 porque entre scripts/maps/sphere_map5.scp y 	scripts/maps/sphere_map_points0_ml.scp hay un salto de línea. (#39).
                ElseIf l = 38 AndAlso Settings.Tables.Lines.ElementAt(38).Contains("scripts/maps/sphere_map_points0_ml.scp") Then
                    builderTables.Append("scripts/maps/sphere_map_points0_ml.scp" & ControlChars.NewLine)

                    ' === Inserto la línea scripts/maps/sphere_map_points2.scp
                ElseIf l = 40 AndAlso Settings.Tables.Lines.ElementAt(40).Contains("scripts/maps/sphere_map_points2.scp") Then
                    builderTables.Append("scripts/maps/sphere_map_points2.scp" & ControlChars.NewLine)

                ElseIf l = 41 AndAlso Settings.Tables.Lines.ElementAt(41).Contains("scripts/maps/sphere_map_points3.scp") Then
                    builderTables.Append("scripts/maps/sphere_map_points3.scp" & ControlChars.NewLine)

                ElseIf l = 42 AndAlso Settings.Tables.Lines.ElementAt(42).Contains("scripts/maps/sphere_map_points4.scp") Then
                    builderTables.Append("scripts/maps/sphere_map_points4.scp" & ControlChars.NewLine)

                ElseIf l = 43 AndAlso Settings.Tables.Lines.ElementAt(43).Contains("scripts/maps/sphere_map_points5.scp") Then
                    builderTables.Append("scripts/maps/sphere_map_points5.scp" & ControlChars.NewLine)

                Else
                    builderTables.Append(tables(l))
                    builderTables.Append(ControlChars.Lf)

                End If
            Next

            Settings.Tables.Text = builderTables.ToString
            Dim sw As New StreamWriter(TextBoxTables.Text)
            sw.WriteLine(Settings.Tables.Text)
            sw.Close()

        End If

        ' === Sphere_serv_triggers.ini
        If CBEditSphereServTriggers.Checked = True Then
            Dim m As Integer
            For m = 0 To triggers.Length - 1

                ' === Línea 36: SERV.SERVIP 127.0.0.1 : Función f_onaccount_login
                If m = 36 AndAlso Settings.ServTriggers.Lines.ElementAt(35).Contains("[FUNCTION f_onaccount_login]") Then
                    builderTriggers.Append("SERV.SERVIP " & TextBoxExtIP.Text & ControlChars.NewLine)

                    '=== Línea 73: SERV.SERVIP 127.0.0.1 : Función f_onserver_start
                ElseIf m = 72 AndAlso Settings.ServTriggers.Lines.ElementAt(63).Contains("[FUNCTION f_onserver_start]") Then
                    builderTriggers.Append("SERV.SERVIP " & TextBoxExtIP.Text & ControlChars.NewLine)

                    '=== Línea 86 : SERV.SERVIP 127.0.0.1 : FUNCTION f_onserver_save_ok
                ElseIf m = 85 AndAlso Settings.ServTriggers.Lines.ElementAt(84).Contains("[FUNCTION f_onserver_save_ok]") Then
                    builderTriggers.Append("SERV.SERVIP " & TextBoxExtIP.Text & ControlChars.NewLine)

                Else
                    builderTriggers.Append(triggers(m))
                    builderTriggers.Append(ControlChars.Lf)

                End If
            Next

            Settings.ServTriggers.Text = builderTriggers.ToString
            Dim sw As New StreamWriter(TextBoxServTriggers.Text)
            sw.WriteLine(Settings.ServTriggers.Text)
            sw.Close()
        End If

        ' === Sphere_accounts.ini ===

        If CBEditSphereAcct.Checked = True Then
            Dim n As Integer
            For n = 0 To accounts.Length - 1

                ' === Línea 1: [vsl]
                If n = 0 Then
                    builderAccounts.Append("[" & TextBoxUsername.Text & "]" & ControlChars.NewLine)

                    '=== Línea 2, PLEVEL
                ElseIf n = 1 Then
                    builderAccounts.Append("PLEVEL=" & DomainUpDownPrivLevel.Text & ControlChars.NewLine)

                    '=== Línea 3, PASSWORD
                ElseIf n = 2 Then
                    builderAccounts.Append("PASSWORD=" & TextBoxPassword.Text & ControlChars.NewLine)

                    '=== Por útlimo, el resto de líneas del calco del archivo.
                Else
                    builderAccounts.Append(accounts(n))
                    builderAccounts.Append(ControlChars.Lf)

                End If
            Next

            Settings.Accounts.Text = builderAccounts.ToString
            Dim sw As New StreamWriter(TextBoxAccounts.Text)
            sw.WriteLine(Settings.Accounts.Text)
            sw.Close()
        End If

        ' Edita Login.Cfg
        Dim swx As New StreamWriter(TextBoxUODirectory.Text + "\Login.cfg")
        swx.WriteLine(";Loginservers for Ultima Online")
        swx.WriteLine(";Do not edit this file or patching will fail!  Always save a backup.")
        swx.WriteLine(";LoginServer=login.ultimaonline.com,7775")
        swx.WriteLine(";LoginServer=login.ultimaonline.com,7776")
        swx.WriteLine()
        swx.WriteLine(";Localhost")
        swx.WriteLine("LoginServer=" & TextBoxServIP.Text & "," & NumericUpDownServPort.Text)
        swx.WriteLine()
        swx.WriteLine(";Your Public Server")
        swx.WriteLine(";LoginServer=" & TextBoxExtIP.Text & "," & NumericUpDownServPort.Text)
        swx.Close()

        MsgBox("Your server is now ready to use. Close this form to save the changes", MsgBoxStyle.Information, "vServerLauncher 2012")

    End Sub

    ' ******************************
    ' ********* Funciones **********
    ' ******************************

#Region "Edit Sphere Ini"

    ' Activa el grupo si se marca el radiobutton correspondiente.
    Private Sub RadioButtonCombatCustomize_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonCombatCustomize.CheckedChanged
        If RadioButtonCombatCustomize.Checked = True Then
            GroupBoxCombatFlags.Enabled = True
        End If

    End Sub

    Private Sub RadioButtonCombatDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonCombatDefault.CheckedChanged
        If RadioButtonCombatDefault.Checked = True Then
            GroupBoxCombatFlags.Enabled = False
        End If

    End Sub

    Private Sub RadioButtonMagicDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonMagicDefault.CheckedChanged
        If RadioButtonMagicDefault.Checked = True Then
            GroupBoxMagicFlags.Enabled = False
        End If

    End Sub

    Private Sub RadioButtonMagicCustomize_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonMagicCustomize.CheckedChanged
        If RadioButtonMagicCustomize.Checked = True Then
            GroupBoxMagicFlags.Enabled = True
        End If

    End Sub

    Private Sub RadioButtonAIDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonAIDefault.CheckedChanged
        If RadioButtonAIDefault.Checked = True Then
            GroupBoxAISettings.Enabled = False
        End If

    End Sub

    Private Sub RadioButtonAICustomize_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonAICustomize.CheckedChanged
        If RadioButtonAICustomize.Checked = True Then
            GroupBoxAISettings.Enabled = True
        End If

    End Sub

    Private Sub RadioButtonEFDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonEFDefault.CheckedChanged
        If RadioButtonEFDefault.Checked = True Then
            GroupBoxEF.Enabled = False
        End If

    End Sub

    Private Sub RadioButtonEFCustomize_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonEFCustomize.CheckedChanged
        If RadioButtonEFCustomize.Checked = True Then
            GroupBoxEF.Enabled = True
        End If

    End Sub

    Private Sub RadioButtonOFDefault_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonOFDefault.CheckedChanged
        If RadioButtonOFDefault.Checked = True Then
            GroupBoxOptionFlags.Enabled = False
        End If

    End Sub

    Private Sub RadioButtonOFCustomize_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonOFCustomize.CheckedChanged
        If RadioButtonOFCustomize.Checked = True Then
            GroupBoxOptionFlags.Enabled = True
        End If

    End Sub

    Private Sub RadioButtonAgree_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonAgree.CheckedChanged
        If RadioButtonAgree.Checked = True Then
            ButtonFinish.Enabled = True
        End If

    End Sub

    Private Sub RadioButtonDisagree_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles RadioButtonDisagree.CheckedChanged
        If RadioButtonDisagree.Checked = True Then
            ButtonFinish.Enabled = False
        End If

    End Sub

#End Region

    ' == CombatFlags
    Public Sub CheckCombatFlags()

        If CheckBoxCombatNotRotatePlayer.Checked = False And CheckBoxFacedCombat.Checked = False And CheckBoxPrehit.Checked = False And CheckBoxResistances.Checked = False And _
            CheckBoxSpecialDamage.Checked = False And CheckBoxDClickSelfUnmounts.Checked = False And CheckBoxHitFromShip.Checked = False And CheckBoxOSIDamage.Checked = False And _
            CheckBoxArcheryCanMove.Checked = False And CheckBoxStayInRange.Checked = False And CheckBoxStackArmor.Checked = False And CheckBoxTargetedHit.Checked = False Then
            CombatFlags = "00"
        Else

            If CheckBoxCombatNotRotatePlayer.Checked = True Then
                CombatNotRotatePlayer = "01|"
            Else
                CombatNotRotatePlayer = ""
            End If

            If CheckBoxFacedCombat.Checked = True Then
                FacedCombat = "02|"
            Else
                FacedCombat = ""
            End If

            If CheckBoxPrehit.Checked = True Then
                Prehit = "04|"
            Else
                Prehit = ""
            End If

            If CheckBoxResistances.Checked = True Then
                Resistance = "08|"
            Else
                Resistance = ""
            End If

            If CheckBoxSpecialDamage.Checked = True Then
                SpecialDamage = "010|"
            Else
                SpecialDamage = ""
            End If

            If CheckBoxDClickSelfUnmounts.Checked = True Then
                DClickSelfUnmounts = "020|"
            Else
                DClickSelfUnmounts = ""
            End If

            If CheckBoxHitFromShip.Checked = True Then
                HitFromShip = "040|"
            Else
                HitFromShip = ""
            End If

            If CheckBoxOSIDamage.Checked = True Then
                OSIDamageMod = "080|"
            Else
                OSIDamageMod = ""
            End If

            If CheckBoxArcheryCanMove.Checked = True Then
                ArcheryCanMove = "0100|"
            Else
                ArcheryCanMove = ""
            End If

            If CheckBoxStayInRange.Checked = True Then
                StayInRange = "0200|"
            Else
                StayInRange = ""
            End If

            If CheckBoxStackArmor.Checked = True Then
                StackArmor = "01000|"
            Else
                StackArmor = ""
            End If

            If CheckBoxTargetedHit.Checked = True Then
                TargetedHit = "02000|"
            Else
                TargetedHit = ""
            End If

            CombatFlags = CombatNotRotatePlayer + FacedCombat + Prehit + Resistance + SpecialDamage + DClickSelfUnmounts + HitFromShip + OSIDamageMod + ArcheryCanMove _
                            + StayInRange + StackArmor + TargetedHit

        End If
    End Sub


End Class
