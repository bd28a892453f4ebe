''' <summary>
''' An agent (staff member) as the agent tab, the attendance and the agent card use it.
''' </summary>
Public Class AgentModel
    Public Property IdAgent As String
    Public Property Nom As String
    Public Property Postnom As String
    Public Property Prenom As String
    Public Property Sexe As String
    Public Property Contact As String
    Public Property Email As String
    Public Property Fonction As String
    Public Property Grade As String
    Public Property IdEcole As String
    Public Property Nom_Ecole As String
    Public Property ville As String
    Public Property Adresse As String
    Public Property Codecarte As String
    Public Property DateReg As String
    Public Property Photo As Byte()
    ''' <summary>
    ''' Fingerprint templates by finger mask.
    ''' </summary>
    Public Property Empreintes As New Dictionary(Of Integer, Byte())
End Class
