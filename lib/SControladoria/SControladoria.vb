''' <summary>The controllership tables' library; the screens only create it.</summary>
Public Class SControladoria
End Class
