Imports iText.Kernel.Pdf
Imports iText.Layout
Imports iText.Layout.Element
Imports iText.Layout.Properties
Imports iText.Kernel.Colors
Imports iText.Kernel.Font
Imports iText.Kernel.Geom
Imports System.Data.SQLite

Public Class BulletinGenerator

    Private Shared fontBold As PdfFont = PdfFontFactory.CreateFont("Helvetica-Bold")
    Private Shared fontNormal As PdfFont = PdfFontFactory.CreateFont("Helvetica")
    Private Shared fontItalic As PdfFont = PdfFontFactory.CreateFont("Helvetica-Oblique")

    Public Sub GenererBulletinPrimaire(idEleve As String, idPromotion As String, annee As String, cheminSauvegarde As String)
        fontBold = PdfFontFactory.CreateFont("Helvetica-Bold")
        fontNormal = PdfFontFactory.CreateFont("Helvetica")
        fontItalic = PdfFontFactory.CreateFont("Helvetica-Oblique")
        Using writer As New PdfWriter(cheminSauvegarde)
            Using pdf As New PdfDocument(writer)
                Dim doc As New Document(pdf, PageSize.A4)
                doc.SetMargins(20, 20, 20, 20) ' Marges un peu réduites pour laisser la place au tableau plus large

                AjouterEnteteOfficiel(doc)
                AjouterInfosEleve(doc, idEleve) 'Nom école, Eleve, classe, n° permanent.

                ' ==========================================================
                ' CONFIGURATION DU TABLEAU DÉTAILLÉ
                ' ==========================================================

                ' On a 15 colonnes au total (1 libellé + 3*4 colonnes par trimestre + 1 max + 1 total)
                Dim table As New Table(UnitValue.CreatePercentArray(New Single() {
                25, ' Colonne Libellé (Plus large)
                4, 4, 4, 6, ' T1
                4, 4, 4, 6, ' T2
                4, 4, 4, 6, ' T3
                5, 5          ' Max & Total
            }))
                ' The column percentages add up to 89; the table itself is set to the full width
                ' between the 20-point margins.
                table.SetWidth(UnitValue.CreatePercentValue(100))

                table.SetFontSize(8) ' Police plus petite pour tout faire tenir

                ' --- Génération de l'En-tête du Tableau ---
                AjouterHeaderComplex(table)

                ' ==========================================================
                ' REMPLISSAGE DES DONNÉES
                ' ==========================================================

                ' 1. Récupérer les données brutes de la BD
                Dim dtCotes = RecupDonneesCotes(idEleve, idPromotion, annee)

                ' 2. Grouper par Catégorie (Ex: Connaissance, Moralisation)
                Dim groupes = dtCotes.AsEnumerable().GroupBy(Function(r) r.Field(Of String)("Categorie"))

                ' GroupBy keeps the order in which keys first appear, so the query's ORDER BY puts
                ' categories and their courses in alphabetical order. When the query returns no
                ' rows, the table has only its two header rows.
                For Each grp In groupes
                    ' --- A. Titre de la Catégorie ---
                    Dim cellCat As Cell = New Cell(1, 15).Add(New Paragraph(grp.Key.ToUpper()))
                    ' The title spans all 15 columns, so it fills a whole row on its own.
                    cellCat.SetFont(fontBold).SetBackgroundColor(ColorConstants.LIGHT_GRAY)
                    table.AddCell(cellCat)

                    ' --- B. Les Cours de la catégorie ---
                    For Each row As DataRow In grp
                        ' Extraction des valeurs
                        Dim p1 = SafeVal(row("P1")) : Dim p2 = SafeVal(row("P2"))
                        ' The parsed values are used only for the sums; the cells below print the
                        ' raw column values.
                        Dim ex1 = SafeVal(row("Examen1"))
                        Dim p3 = SafeVal(row("P3")) : Dim p4 = SafeVal(row("P4"))
                        Dim ex2 = SafeVal(row("Examen2"))
                        Dim p5 = SafeVal(row("P5")) : Dim p6 = SafeVal(row("P6"))
                        Dim ex3 = SafeVal(row("Examen3"))
                        Dim ponderation = SafeVal(row("Ponderation"))

                        ' Ligne du cours
                        table.AddCell(New Cell().Add(New Paragraph(row("cours").ToString())))

                        ' --- DÉTAIL TRIMESTRE 1 ---
                        table.AddCell(CreatePointCell(row("P1")))
                        table.AddCell(CreatePointCell(row("P2")))
                        table.AddCell(CreatePointCell(row("Examen1")))
                        ' Total T1
                        Dim t1 = p1 + p2 + ex1
                        ' A zero total prints "-", so a total of zero looks the same as a term
                        ' with no marks.
                        table.AddCell(New Cell().Add(New Paragraph(If(t1 > 0, t1.ToString(), "-"))).SetFont(fontBold))

                        ' --- DÉTAIL TRIMESTRE 2 ---
                        table.AddCell(CreatePointCell(row("P3")))
                        table.AddCell(CreatePointCell(row("P4")))
                        table.AddCell(CreatePointCell(row("Examen2")))
                        ' Total T2
                        Dim t2 = p3 + p4 + ex2
                        table.AddCell(New Cell().Add(New Paragraph(If(t2 > 0, t2.ToString(), "-"))).SetFont(fontBold))

                        ' --- DÉTAIL TRIMESTRE 3 ---
                        table.AddCell(CreatePointCell(row("P5")))
                        table.AddCell(CreatePointCell(row("P6")))
                        table.AddCell(CreatePointCell(row("Examen3")))
                        ' Total T3
                        Dim t3 = p5 + p6 + ex3
                        table.AddCell(New Cell().Add(New Paragraph(If(t3 > 0, t3.ToString(), "-"))).SetFont(fontBold))

                        ' --- BILAN ANNUEL ---
                        Dim maxAn = ponderation * 12
                        ' The yearly maximum is twelve times the weighting (three terms of two
                        ' periods and an exam at twice the weighting); a weighting of 10 gives 120.
                        table.AddCell(New Cell().Add(New Paragraph(maxAn.ToString())).SetFont(fontItalic))

                        Dim totCum = t1 + t2 + t3
                        table.AddCell(New Cell().Add(New Paragraph(If(totCum > 0, totCum.ToString(), "-"))).SetFont(fontBold))

                    Next

                    ' --- C. SOUS-TOTAL DE LA CATÉGORIE ---
                    AjouterLigneSousTotal(table, grp.Key, dtCotes)

                Next

                ' The table is built fully in memory and added to the document in one step, after
                ' all categories.
                doc.Add(table)

                ' Closing the Document writes the remaining content and also closes the
                ' PdfDocument and the file. Anything added after this point is lost.
                doc.Close()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Nothing and DBNull count as 0. Val reads only the leading number with a period as the
    ''' decimal mark, so "12,5" gives 12 and text that does not start with a digit gives 0.
    ''' </summary>
    Private Function SafeVal(value As Object) As Double
        If value Is Nothing OrElse IsDBNull(value) Then Return 0
        Return Val(Convert.ToString(value, Globalization.CultureInfo.InvariantCulture))
    End Function

    ' ==========================================================
    ' RÉCUPÉRATION DES DONNÉES (AVEC LES 3 TRIMESTRES)
    ' ==========================================================
    Private Function RecupDonneesCotes(idEleve As String, idPromotion As String, annee As String) As DataTable
        Dim dt As New DataTable()
        ' NOTE : On récupère P1, P2, Ex1, P3, P4, Ex2, P5, P6, Ex3

        Dim sql As String = "
     SELECT cr.Categorie, ct.cours, ct.Ponderation, 
               ct.P1, ct.P2, ct.Examen1, 
               ct.P3, ct.P4, ct.Examen2,
               ct.P5, ct.P6, ct.Examen3
        FROM cotation ct 
        INNER JOIN cours cr ON ct.cours = cr.cours AND cr.Idpromotion = ct.IdPromotion
        WHERE ct.IdEleve = @id AND ct.IdPromotion = @idp AND ct.Annee_scolaire = @an AND IFNULL(ct.is_deleted, 0) = 0
        ORDER BY cr.Categorie ASC, ct.cours ASC"

        ' The values are bound as parameters, not concatenated into the SQL. Rows with is_deleted
        ' NULL or 0 are kept. The INNER JOIN drops marks whose course has no row in cours for the
        ' class.
        Using cmd As New SQLiteCommand(sql, CommandClass_.con)
            cmd.Parameters.AddWithValue("@id", idEleve)
            cmd.Parameters.AddWithValue("@idp", idPromotion)
            cmd.Parameters.AddWithValue("@an", annee)
            Using adapter As New SQLiteDataAdapter(cmd)
                adapter.Fill(dt)
            End Using
        End Using
        Return dt
    End Function

    Private Sub AjouterInfosEleve(doc As Document, idEleve As String)

        ' --- 3. INFOS LÉGALES ---
        Dim tableInfos As New Table(UnitValue.CreatePercentArray(New Single() {50, 50}))
        tableInfos.SetWidth(UnitValue.CreatePercentValue(100))
        tableInfos.SetMarginBottom(10)

        ' Première ligne : École et Élève
        tableInfos.AddCell(New Cell().Add(New Paragraph("ECOLE : .....................................................")).SetBorder(iText.Layout.Borders.Border.NO_BORDER))
        tableInfos.AddCell(New Cell().Add(New Paragraph("ELEVE : .....................................................")).SetBorder(iText.Layout.Borders.Border.NO_BORDER))

        ' Deuxième ligne : Classe et N° permanent
        tableInfos.AddCell(New Cell().Add(New Paragraph("CLASSE : .....................................................")).SetBorder(iText.Layout.Borders.Border.NO_BORDER))
        tableInfos.AddCell(New Cell().Add(New Paragraph("N° PERM : .................................................")).SetBorder(iText.Layout.Borders.Border.NO_BORDER))

        doc.Add(tableInfos)


    End Sub

    ''' <summary>
    ''' Cells added with AddHeaderCell form the header rows, which iText repeats at the top of each
    ''' page the table spans. The spans in row 1 (1 + 4 + 4 + 4 + 2) and the 15 cells of row 2 both
    ''' match the column count.
    ''' </summary>
    Private Sub AjouterHeaderComplex(table As Table)
        ' --- LIGNE 1 (Fusions) ---

        ' 1. Colonne Branches
        table.AddHeaderCell(New Cell(1, 1).Add(New Paragraph("BRANCHES")).SetVerticalAlignment(VerticalAlignment.MIDDLE))

        ' 2. TRIMESTRES (On fusionne sur 4 colonnes)
        table.AddHeaderCell(New Cell(1, 4).Add(New Paragraph("PREMIER TRIMESTRE")).SetTextAlignment(TextAlignment.CENTER))
        table.AddHeaderCell(New Cell(1, 4).Add(New Paragraph("DEUXIEME TRIMESTRE")).SetTextAlignment(TextAlignment.CENTER))
        table.AddHeaderCell(New Cell(1, 4).Add(New Paragraph("TROISIEME TRIMESTRE")).SetTextAlignment(TextAlignment.CENTER))

        ' 3. BILAN (On fusionne sur 2 colonnes)
        table.AddHeaderCell(New Cell(1, 2).Add(New Paragraph("TOTAL")).SetTextAlignment(TextAlignment.CENTER))


        ' --- LIGNE 2 (Les Détails) ---

        ' Ligne 2 : Colonne Branche vide
        table.AddHeaderCell("")
        ' Détails Trimestres (P1, P2, EX, TOT) x 3
        For i = 1 To 3
            ' The same P1, P2, EX labels repeat for each term, even though the data for terms 2
            ' and 3 comes from P3, P4, Examen2 and P5, P6, Examen3.
            table.AddHeaderCell("P1")
            table.AddHeaderCell("P2")
            table.AddHeaderCell("EX")
            table.AddHeaderCell("TOT")
        Next

        ' Détails Bilan (MAX, TOT)
        table.AddHeaderCell("MAX")
        table.AddHeaderCell("TOT")

    End Sub

    ''' <summary>
    ''' Prints the stored value as it is, with only DBNull shown as "-". The totals use SafeVal
    ''' instead, so a cell shows the raw stored text while the sums use its Val-parsed number.
    ''' </summary>
    Private Function CreatePointCell(valeur As Object) As Cell
        Dim txt As String = If(valeur Is DBNull.Value, "-", valeur.ToString())
        Return New Cell().Add(New Paragraph(txt)).SetTextAlignment(TextAlignment.CENTER)
    End Function

    ''' <summary>
    ''' Recomputes the category sums from the whole table instead of reusing the row totals. Single
    ''' quotes in the name are doubled so that the Select filter still matches names containing an
    ''' apostrophe.
    ''' </summary>
    Private Sub AjouterLigneSousTotal(table As Table, nomCategorie As String, dtCotes As DataTable)

        ' On recalcule la somme pour cette catégorie uniquement (Logique pour le sous-total)
        Dim rowsCat = dtCotes.Select("Categorie = '" & nomCategorie.Replace("'", "''") & "'")

        Dim sumP1 As Double = 0, sumP2 As Double = 0, sumEx1 As Double = 0
        Dim sumP3 As Double = 0, sumP4 As Double = 0, sumEx2 As Double = 0
        Dim sumP5 As Double = 0, sumP6 As Double = 0, sumEx3 As Double = 0
        Dim sumCoef As Double = 0

        For Each row In rowsCat
            sumP1 += SafeVal(row("P1"))
            sumP2 += SafeVal(row("P2"))
            sumEx1 += SafeVal(row("Examen1"))

            sumP3 += SafeVal(row("P3"))
            sumP4 += SafeVal(row("P4"))
            sumEx2 += SafeVal(row("Examen2"))

            sumP5 += SafeVal(row("P5"))
            sumP6 += SafeVal(row("P6"))
            sumEx3 += SafeVal(row("Examen3"))

            sumCoef += SafeVal(row("Ponderation"))
        Next

        ' Cellule "SOUS-TOTAL"
        Dim cellSousTotal As Cell = New Cell().Add(New Paragraph("SOUS-TOTAL " & nomCategorie.ToUpper()))
        cellSousTotal.SetFont(fontBold).SetBackgroundColor(ColorConstants.LIGHT_GRAY)
        table.AddCell(cellSousTotal)

        ' Totaux Partiels (Grisés et Gras)
        table.AddCell(CreateTotalCell(sumP1))
        table.AddCell(CreateTotalCell(sumP2))
        table.AddCell(CreateTotalCell(sumEx1))
        ' Every subtotal row adds 1 label cell, 12 term cells and 2 yearly cells, which must equal
        ' the 15 declared columns.
        table.AddCell(CreateTotalCell(sumP1 + sumP2 + sumEx1)) ' Total T1

        table.AddCell(CreateTotalCell(sumP3))
        table.AddCell(CreateTotalCell(sumP4))
        table.AddCell(CreateTotalCell(sumEx2))
        table.AddCell(CreateTotalCell(sumP3 + sumP4 + sumEx2)) ' Total T2

        table.AddCell(CreateTotalCell(sumP5))
        table.AddCell(CreateTotalCell(sumP6))
        table.AddCell(CreateTotalCell(sumEx3))
        table.AddCell(CreateTotalCell(sumP5 + sumP6 + sumEx3)) ' Total T3

        ' Bilan Annuel
        table.AddCell(CreateTotalCell(sumCoef * 12)) ' MAX
        ' This equals the sum of the three term subtotals shown just before it, e.g. 40 + 35 + 50
        ' = 125.
        Dim grandTotAnnuel = (sumP1 + sumP2 + sumEx1) + (sumP3 + sumP4 + sumEx2) + (sumP5 + sumP6 + sumEx3)
        table.AddCell(CreateTotalCell(grandTotAnnuel)) ' TOT
    End Sub

    ''' <summary>
    ''' Values of 0 or less print "-", which matches the "-" shown for zero totals in course rows.
    ''' </summary>
    Private Function CreateTotalCell(valeur As Double) As Cell
        Dim c As New Cell()
        Dim txt As String

        ' Si la valeur est supérieure à 0, on affiche le nombre, sinon un tiret
        If valeur > 0 Then
            txt = valeur.ToString()
        Else
            txt = "-"
        End If

        c.Add(New Paragraph(txt))
        c.SetFont(fontBold)
        c.SetTextAlignment(TextAlignment.CENTER)
        c.SetBackgroundColor(ColorConstants.LIGHT_GRAY)

        ' --- CONFIGURATION NOIR SUR GRIS ---
        c.SetFontColor(ColorConstants.BLACK)
        ' ------------------------------------

        Return c
    End Function


    Private Sub AjouterEnteteOfficiel(doc As Document)
        ' --- EN-TÊTE OFFICIEL ---
        Dim table As New Table(3)
        table.SetWidth(UnitValue.CreatePercentValue(100))
        table.SetBorder(iText.Layout.Borders.Border.NO_BORDER)

        ' Gauche : RDC
        table.AddCell(New Cell().Add(New Paragraph("REP. DEMOCRATIQUE DU CONGO")).SetBorder(iText.Layout.Borders.Border.NO_BORDER).SetFontSize(7))

        ' Centre : Ministère
        Dim pCenter = New Paragraph("MINISTERE DE L'ENSEIGNEMENT PRIMAIRE, SECONDAIRE ET PROFESSIONNEL")
        table.AddCell(New Cell().Add(pCenter).SetTextAlignment(TextAlignment.CENTER).SetFont(fontBold).SetFontSize(8))

        ' Droite : Nom du logiciel
        table.AddCell(New Cell().Add(New Paragraph("SCOLARIS GEN")).SetTextAlignment(TextAlignment.RIGHT).SetFontSize(7))

        doc.Add(table)
    End Sub

End Class
