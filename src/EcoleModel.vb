''' <summary>
''' The school's information as the information tab edits it.
''' </summary>
Public Class EcoleModel
    Public Property IdEcole As String
    Public Property Nom_Ecole As String
    Public Property Contact As String
    Public Property Email As String
    Public Property Adresse As String
    Public Property Logo As Byte()
    Public Property Couverture As Byte()
End Class
