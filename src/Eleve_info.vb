' Holds one record as mutable properties: identifiers, sync and deletion flags, text fields,
' binary attachments and a school name. Callers fill the properties directly, read NomComplet for
' display, check EstValide before use, and call Reset to prepare the same object for a new entry.
Imports System

Public Class Eleve_info
    Public Property IdEleve As String
    Public Property IdEcole As String
    Public Property IdUtilisateur As String
    ''' <summary>
    ''' Synced and IsDeleted are Integer flags that start at 0, and Reset sets them back to 0.
    ''' </summary>
    Public Property Synced As Integer = 0
    Public Property IsDeleted As Integer = 0
    Public Property UpdatedAt As DateTime = DateTime.Now

    Public Property DateEnregistrement As String
    Public Property Nom As String
    Public Property Postnom As String
    Public Property Prenom As String
    Public Property Sexe As String
    Public Property LieuNaissance As String
    Public Property DateNaissance As String
    Public Property Nationalite As String
    Public Property Pere As String
    Public Property Mere As String
    Public Property IdParent As String
    Public Property Adresse As String
    Public Property Email As String
    Public Property Contact1 As String
    Public Property Contact2 As String
    Public Property IdPromotion As String
    Public Property AnneeScolaire As String
    Public Property Classe As String
    Public Property idadmission As String
    Public Property Photo As Byte()
    Public Property Dossier As Byte()
    Public Property Qrcode As Byte()
    Public Property Logo As Byte()

    Public Property Nom_ecole As String


    Public ReadOnly Property NomComplet As String
        Get
            ' Nothing formats as empty text, and Trim only removes outer spaces, so Nom "Kabila",
            ' Postnom Nothing and Prenom "Jean" give "KABILA  JEAN" with a double inner space.
            Return String.Format("{0} {1} {2}", Nom, Postnom, Prenom).Trim().ToUpper()
        End Get
    End Property

    Public Function EstValide() As Boolean
        ' Prenom is not required, and whitespace-only values pass because only null or empty
        ' strings are rejected.
        Return Not String.IsNullOrEmpty(IdEleve) AndAlso
               Not String.IsNullOrEmpty(Nom) AndAlso
               Not String.IsNullOrEmpty(Postnom) AndAlso
               Not String.IsNullOrEmpty(IdPromotion)
    End Function

    Public Sub Reset()
        ' A fresh GUID replaces the id instead of clearing it, so the IdEleve check in EstValide
        ' still passes after Reset.
        IdEleve = Guid.NewGuid().ToString()
        ' Properties not listed below, such as IdPromotion, IdEcole or Adresse, keep their
        ' previous values.
        Nom = ""
        Postnom = ""
        Prenom = ""
        Sexe = ""
        Photo = Nothing
        Dossier = Nothing
        Qrcode = Nothing
        Logo = Nothing
        Synced = 0
        IsDeleted = 0
        UpdatedAt = DateTime.Now
    End Sub
End Class
