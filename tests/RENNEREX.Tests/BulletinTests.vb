Imports iTextSharp.text.pdf

''' <summary>
''' A primary pupil's bulletin written as an A4 PDF file (BulletinGenerator, a public call).
''' </summary>
Public Class BulletinTests

    ''' <summary>The text shown on each page of a PDF file, one line per text block.</summary>
    Private Shared Function TextePdf(fichier As String) As String
        ' Each page's content stream is parsed into PDF operators, and only the text-showing ones
        ' are kept, so layout, images and drawing never reach the returned text.
        Dim lecteur As New PdfReader(fichier)
        Dim texte As New Text.StringBuilder
        For page = 1 To lecteur.NumberOfPages
            ' Parse fills the list with the operands of one operator followed by the operator
            ' itself, which is why the operator is read from the last element.
            Dim analyseur As New PdfContentParser(New PrTokeniser(lecteur.GetPageContent(page)))
            Dim operandes As New List(Of PdfObject)
            ' Parse returns an empty list at the end of the stream, and that ends the page.
            While analyseur.Parse(operandes).Count > 0
                Select Case operandes.Last().ToString()
                    ' Both of these take a single string operand. Two Tj in the same text block
                    ' are joined with no space, because only ET starts a new line.
                    Case "Tj", "'"
                        texte.Append(CType(operandes(0), PdfString).ToUnicodeString())
                    Case "TJ"
                        ' A TJ array mixes strings with spacing numbers; only the strings are
                        ' kept, so the spacing values never show up as digits in the text.
                        For Each morceau In CType(operandes(0), PdfArray).ArrayList.OfType(Of PdfString)
                            texte.Append(morceau.ToUnicodeString())
                        Next
                    ' Each text block (BT…ET) becomes one line. The test later splits the text on
                    ' these breaks and rejoins it with spaces.
                    Case "ET"
                        texte.AppendLine()
                End Select
            End While
        Next
        lecteur.Close()
        Return texte.ToString()
    End Function

    ''' <summary>
    ''' INSERT OR REPLACE lets a rerun with the same id overwrite the row instead of failing on the
    ''' key. The course always belongs to school ECH034.
    ''' </summary>
    Private Shared Sub Cours(id As String, nom As String, categorie As String, idPromotion As String, ponderation As Double)
        Sql("INSERT OR REPLACE INTO cours (idcours, Cours, Categorie, Idpromotion, Ponderation, IdEcole, updated_at, is_deleted) VALUES (@p0, @p1, @p2, @p3, @p4, 'ECH034', datetime('now'), 0)", id, nom, categorie, idPromotion, ponderation)
    End Sub

    Private Shared Sub Cotes(id As String, cours As String, ponderation As Double, ParamArray points() As Double)
        Sql("INSERT OR REPLACE INTO cotation (idcotation, IdEleve, Cours, Idpromotion, Ponderation, P1, P2, Examen1, P3, P4, Examen2, P5, P6, Examen3, IdEcole, Annee_scolaire, updated_at, is_deleted)
             VALUES (@p0, 'EH0341', @p1, 'PH0341', @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, 'ECH034', @p12, datetime('now'), 0)",
            {CObj(id), cours, ponderation}.Concat(points.Cast(Of Object)).Concat({CObj(Annee)}).ToArray())
    End Sub

    <Fact>
    Public Sub Le_bulletin_primaire_donne_les_cours_et_les_cotes()
        CreerEcole("ECH034", "Complexe H Bulletins")
        DonneesH.Classe("PH0341", "1AHB", "ECH034")
        DonneesH.Classe("PH0342", "2AHB", "ECH034")
        DonneesH.Inscrire("EH0341", "Kyakimwa", "Rachel", "F", "", "PH0341", "ECH034")
        Cours("CH0341", "Français", "Langues", "PH0341", 10)
        Cours("CH0342", "Calcul", "Mathématiques", "PH0341", 20)
        ' A course with the same name in another class, which the bulletin for PH0341 must leave
        ' out.
        Cours("CH0343", "Français", "Langues", "PH0342", 10)
        Cotes("KH0341", "Français", 10, 8, 9, 17, 7, 8, 15, 9, 10, 18)
        ' Worked numbers for Calcul (weighting 20): terms 15+16+30=61, 14+12+28=54, 18+17+35=70,
        ' yearly total 185 out of 12×20=240.
        Cotes("KH0342", "Calcul", 20, 15, 16, 30, 14, 12, 28, 18, 17, 35)
        Dim fichier = Path.Combine(Path.GetTempPath(), "bulletin_h034.pdf")

        Sur(Sub() Call New BulletinGenerator().GenererBulletinPrimaire("EH0341", "PH0341", Annee, fichier))

        Dim lecteur As New PdfReader(fichier)
        ' 595 × 842 points is the A4 size in PDF units (1/72 inch).
        Assert.Equal({595.0F, 842.0F}, {lecteur.GetPageSize(1).Width, lecteur.GetPageSize(1).Height})
        lecteur.Close()
        ' Each course once (a course of the same name in another class is not taken), with its
        ' marks and term totals, the yearly maximum (twelve times the weighting) and total, then its
        ' category's subtotal.
        Dim texte = String.Join(" ", TextePdf(fichier).Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries))
        ' Français gives 8+9+17=34, 7+8+15=30, 9+10+18=37, yearly total 101 out of 12×10=120. As
        ' the only Langues course, it also makes the subtotal.
        Assert.Contains("LANGUES Français 8 9 17 34 7 8 15 30 9 10 18 37 120 101 SOUS-TOTAL LANGUES 8 9 17 34 7 8 15 30 9 10 18 37 120 101 " &
                        "MATHÉMATIQUES Calcul 15 16 30 61 14 12 28 54 18 17 35 70 240 185 SOUS-TOTAL MATHÉMATIQUES", texte)
    End Sub
End Class
