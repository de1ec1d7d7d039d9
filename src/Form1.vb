' The main form of the larger program is not in this repository; only the enzyme-site record
' that the Sites dialog reads is kept here.
Public Class Form1
    Public Class resite
        Public theNames As String
        Public Place As Integer
        Public Places() As Integer
    End Class
End Class
