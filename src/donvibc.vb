''' <summary>
''' The units that have figures in tonghop of the week's file, code and name.
''' </summary>
Public Class donvibc

    Protected Overrides Function tenbang() As String
        Return "tonghop"
    End Function
End Class
