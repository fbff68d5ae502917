Imports ESS.Objects

Partial Module mdlCommon
    ''' <summary>The signed-in user, loaded by the start.</summary>
    Public gobjNguoiDung As New NguoiDung
    ''' <summary>The function (screen) now open, as SYS_ChucNang numbers it; set by the start.</summary>
    Public gFunctionID As Integer = 0
    ''' <summary>The two ends of the gradient that the screens paint behind their controls.</summary>
    Public gBgColor1 As Color = Color.White
    Public gBgColor2 As Color = Color.LightSteelBlue
End Module
