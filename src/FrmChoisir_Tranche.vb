' Records one tranche payment for the student loaded on Form1, taking the amount received from the
' shared Form1.Rest. Choosing a tranche looks up its total and remaining balance into this form's
' text boxes, shows the amount received and any excess, and enables validation. Validating labels
' the operation as a deposit or a settlement, encodes a new GUID as a QR code in Form1's picture
' box and stores its PNG bytes with the payment. If the amount received is no more than the
' remaining balance, the payment is saved, the receipt is printed and the dialog closes. If it is
' more, the full balance is saved, the surplus stays in Form1.Rest, and the user either applies it
' to another tranche or finishes.
Imports System.IO

Public Class FrmChoisir_Tranche


    ''' <summary>
    ''' Runs on each tranche choice. Trouver_Tranche_payer receives this form's total and remaining
    ''' text boxes, and the lines below read txtReste_A_Payer_F after that call, so the call must
    ''' come first.
    ''' </summary>
    Private Sub cotranche_F_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cotranche_F.SelectedIndexChanged
        '------------------------------ver si la tranche a été payer -----------------------------------
        ChargerForm.Trouver_Tranche_payer(Form1.CoTypefrais_F.Text, cotranche_F.Text, Form1.Lab_annee.Text, Form1.lab_IdEcole.Text, Form1.Lab_Cycle.Text, Form1.txtIdE_F.Text, Form1.txtdevise_F, Me.txtTotal_A_Payer_F, Me.txtReste_A_Payer_F)
        '------------------------------ver si la tranche a été payer -----------------------------------

        Me.txtMontantPaye_F.Text = Form1.Rest
        '------------------------------- Montant a Rembourser -------------------------------------
        Dim M As Double
        ' The excess is the amount received minus the remaining balance, floored at zero: Rest 150
        ' against 100 remaining shows 50 to give back, and Rest 80 shows 0.
        Dim Total As Double = Form1.Rest - CDbl(txtReste_A_Payer_F.Text)
        If Total < 0 Then
            M = 0
            Me.txtreste_a_rembourser.Text = M
        Else
            M = Total
            Me.txtreste_a_rembourser.Text = M
        End If
        '------------------------------- Montant a Rembourser -------------------------------------

        Me.BtnValider_Paiement.Enabled = True
    End Sub


    Private Sub BtnCloseForm_Click(sender As Object, e As EventArgs) Handles BtnCloseForm.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' TypeOpe and Montant_Solde are both worked out from Rest before any save. The branch is then
    ''' chosen by comparing the amount shown as received with the remaining balance.
    ''' </summary>
    Private Sub BtnValider_Paiement_Click(sender As Object, e As EventArgs) Handles BtnValider_Paiement.Click
        Dim Montant_Solde As Double
        Dim Total As Double
        Dim TypeOpe As String


        '_________________________________________Trouver id Promotion ______________________________________________________________

        Dim Idpromotion As String = ChargerForm.chercherIdpromotion(Form1.txtPromotionE_F.Text, Form1.lab_IdEcole.Text)

        '________________________________________________________________________________________________________________________________________________

        If Form1.Rest < ChargerForm.SafeToDouble(txtReste_A_Payer_F.Text) Then
            ' Less than the remaining balance is a deposit (Rest 80 against 100). Equal or more is
            ' a settlement (Rest 100 or 150).
            TypeOpe = " Accompte de " & cotranche_F.Text & " Pour " & Form1.CoTypefrais_F.Text

        ElseIf Form1.Rest >= CDbl(txtReste_A_Payer_F.Text) Then
            TypeOpe = " Solde de " & cotranche_F.Text & " Pour " & Form1.CoTypefrais_F.Text

        End If
        '___________________________ Traitement le cas ou il perçois le Reste ou Tout le montant ___________________________________________________________
        If Form1.Rest <= ChargerForm.SafeToDouble(txtReste_A_Payer_F.Text) Then

            ' The amount credited is the smaller of received and remaining: Rest 80 against 100
            ' gives 80, and Rest 150 against 100 gives 100.
            Montant_Solde = Form1.Rest

        Else
            Montant_Solde = ChargerForm.SafeToDouble(txtReste_A_Payer_F.Text)

        End If
        '___________________________ Traitement le cas ou il perçois le Reste ou Tout le montant ___________________________________________________________

        '________________________--- Generer Qr code et afficher dans un image Box ---_______________________________________

        Dim Qrcodemotif2 As String = Guid.NewGuid().ToString()
        ' The GUID text is encoded as a QR code into Form1.Pic_QR_E. The lines below read the
        ' image back from that picture box, so this call has to run before them.
        ChargerForm.cc.GenererQRCode(Qrcodemotif2, Form1.Pic_QR_E)

        '___________________________________________ Conversion en VarBinary ___________________________________________________________________
        Dim Qrcode As Byte()
        Dim M_Stream As New MemoryStream()
        ' The PNG bytes are passed to Save_Paiement together with the GUID text, so each payment
        ' record holds both.
        Form1.Pic_QR_E.Image.Save(M_Stream, System.Drawing.Imaging.ImageFormat.Png)
        Qrcode = M_Stream.ToArray()

        '___________________________________________ Conversion en VarBinary ___________________________________________________________________


        '_________________________________________Sauvegarder apres paiement_________________________________________________
        '------------------------------- Si il a payer le montant et qu'il s'agit du solde  -------------------------------------
        If ChargerForm.SafeToDouble(txtMontantPaye_F.Text) <= ChargerForm.SafeToDouble(txtReste_A_Payer_F.Text) Then
            '________________________________________________________________Sauvegarde Versement ________________________________________________________________
            '_________________________ Sauvegarder Versement Details________________________________

            ChargerForm.cc.Save_Paiement(Qrcodemotif2, Form1.txtIdE_F.Text, Form1.CoTypefrais_F.Text, TypeOpe, cotranche_F.Text, ChargerForm.SafeToDouble(Montant_Solde), Form1.txtdevise_F.Text, CDate(Now.ToString("yyyy-MM-dd")), Form1.Lab_annee.Text, Form1.lab_IdEcole.Text, Form1.Lab_Cycle.Text, Idpromotion, Form1.Lab_idUtilisateur.Text, Qrcode)

            '_________________________ Sauvegarder Versement Details________________________________

            '----------------------- charger le Recu apres paiement ----------------------------------------------
            ChargerForm.Imprimer_recu_eleve_Tout(Form1.lab_IdEcole.Text, Idpromotion, Form1.Lab_annee.Text, Form1.txtIdE_F.Text, CDate(Now.ToString("yyyy-MM-dd")), Form1.Report_Recu)
            ' This path is taken when the amount received does not exceed the remaining balance.
            ' After the save and receipt, Form1 is reset and its tranche, amount and validate
            ' controls are disabled before this dialog closes.
            ChargerForm.cc.annuler(Form1)

            '----------------------- charger le Recu apres paiement ----------------------------------------------
            Form1.cotranche_F.Enabled = False
            Form1.txtMontantPaye_F.Enabled = False
            Form1.BtnValider_Paiement.Enabled = False

            Me.Close()
            '------------------------------- Si le montant est superieur au montant a payer  -------------------------------------
        ElseIf ChargerForm.SafeToDouble(txtMontantPaye_F.Text) > ChargerForm.SafeToDouble(txtReste_A_Payer_F.Text) Then
            ' The surplus is kept in the shared Rest: paying 150 against 100 remaining leaves Rest
            ' at 50. The message below reports that figure, and the next tranche choice on this
            ' form reads it.
            Form1.Rest = ChargerForm.SafeToDouble(txtMontantPaye_F.Text) - ChargerForm.SafeToDouble(txtReste_A_Payer_F.Text)

            If ChargerForm.SafeToDouble(Form1.Rest) <= ChargerForm.SafeToDouble(txtReste_A_Payer_F.Text) Then
                Montant_Solde = ChargerForm.SafeToDouble(Form1.Rest)
            Else
                Montant_Solde = ChargerForm.SafeToDouble(txtReste_A_Payer_F.Text)

            End If


            '__________________________________________________montant superieur au Solde ____________________________________________________________________________________
            Dim msgbox3 As MsgBoxResult = MsgBox("Vous avez Completer le total pour votre " & cotranche_F.Text & vbCrLf & "Si vous voulez Faire un accompte ou un solde de  " & Form1.Rest & " " & Form1.txtdevise_F.Text & " sur une autre tanche, choisissez 'OUI' et 'NON' pour annuler ", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Enregistrement")

            ' Yes saves the full remaining balance for this tranche and reloads the tranche list
            ' through Retrouver_frais_Dans_Eleve. It then resets this form without closing it, so
            ' choosing another tranche reruns the selection handler with the reduced Rest.
            If msgbox3 = vbYes Then
                ' The payment date passed to Save_Paiement is today's date, with the time part
                ' dropped by the format-and-parse round trip.
                Total = ChargerForm.SafeToDouble(txtReste_A_Payer_F.Text)

                '_________________________ Sauvegarder Versement Details________________________________

                ChargerForm.cc.Save_Paiement(Qrcodemotif2, Form1.txtIdE_F.Text, Form1.CoTypefrais_F.Text, TypeOpe, cotranche_F.Text, ChargerForm.SafeToDouble(Total), Form1.txtdevise_F.Text, CDate(Now.ToString("yyyy-MM-dd")), Form1.Lab_annee.Text, Form1.lab_IdEcole.Text, Form1.Lab_Cycle.Text, Idpromotion, Form1.Lab_idUtilisateur.Text, Qrcode)

                '_________________________ Sauvegarder Versement Details________________________________


                ChargerForm.Retrouver_frais_Dans_Eleve(Form1.CoTypefrais_F.Text, Form1.Lab_annee.Text, Form1.lab_IdEcole.Text, Form1.Lab_Cycle.Text, Form1.txtIdE_F.Text, cotranche_F, Form1.txtSommePayer)


                ChargerForm.cc.annuler(Me)
            Else
                ' No saves the same full balance, then prints the receipt, resets Form1 and
                ' closes. Rest still holds the surplus set above.
                Total = ChargerForm.SafeToDouble(txtReste_A_Payer_F.Text)
                '_________________________ Sauvegarder Versement Details________________________________

                ChargerForm.cc.Save_Paiement(Qrcodemotif2, Form1.txtIdE_F.Text, Form1.CoTypefrais_F.Text, TypeOpe, cotranche_F.Text, ChargerForm.SafeToDouble(Total), Form1.txtdevise_F.Text, CDate(Now.ToString("yyyy-MM-dd")), Form1.Lab_annee.Text, Form1.lab_IdEcole.Text, Form1.Lab_Cycle.Text, Idpromotion, Form1.Lab_idUtilisateur.Text, Qrcode)

                '_________________________ Sauvegarder Versement Details________________________________

                ChargerForm.Imprimer_recu_eleve_Tout(Form1.lab_IdEcole.Text, Idpromotion, Form1.Lab_annee.Text, Form1.txtIdE_F.Text, CDate(Now.ToString("yyyy-MM-dd")), Form1.Report_Recu)
                ChargerForm.cc.annuler(Form1)
                Me.Close()
            End If

        End If
    End Sub

End Class
