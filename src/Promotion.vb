''' <summary>
''' Holds one promotion record as string fields, plus an update timestamp and a deletion flag stored
''' as an integer.
''' </summary>
Public Class Promotion
    Public Property Idpromotion As String
    Public Property Denommination As String
    Public Property Sigle As String
    Public Property Date_ As String
    Public Property IdEcole As String
    Public Property updated_at As Date ' Nouvelle propriété
    Public Property is_deleted As Integer ' Nouvelle propriété
End Class
