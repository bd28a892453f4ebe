''' <summary>
''' A pupil picked in the admission search list (FrmShowListeEleve).
''' </summary>
Public Class Eleve
    ''' <summary>
    ''' Fields read from NULL text columns hold "", since FiltrerListe converts each with ToString
    ''' and DBNull gives an empty string.
    ''' </summary>
    Public Property IdEleve As String
    Public Property Nom As String
    Public Property Postnom As String
    Public Property Prenom As String
    Public Property Sexe As String
    Public Property Lieu_nais As String
    ''' <summary>
    ''' Keeps its default Date when neither parse in FiltrerListe reads the stored text.
    ''' </summary>
    Public Property Date_Nais As Date
    Public Property Nationalite As String
    Public Property Pere As String
    Public Property Mere As String
    Public Property Email As String
    Public Property Contact1 As String
    Public Property Contact2 As String
    ''' <summary>
    ''' Nothing when the column is NULL.
    ''' </summary>
    Public Property photo As Byte()
    Public Property Dossier As Byte()
End Class
