' Stand-in for GrapeCity.Win.ElTabelle.MKeyAction, a type of the commercial grid library
' ElTabelle. The ranking form only declares an array of it, so it has no members.
Namespace GrapeCity.Win.ElTabelle
    Public Class MKeyAction
    End Class
End Namespace
