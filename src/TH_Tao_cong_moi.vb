''' <summary>
''' The class body is empty, so it adds no members or behavior.
''' </summary>
Public Class TH_Tao_cong_moi
End Class
