''' <summary>Constants shared by the screens.</summary>
Public Module mdlEnumNConst
    ''' <summary>The kind of user event that SaveLog writes to SYS_SuKienNguoiDung.</summary>
    Public Enum LoaiSuKien
        Them = 1
        Sua = 2
    End Enum
End Module
