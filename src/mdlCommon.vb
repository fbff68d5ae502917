' Holds application-wide public variables that any form can read or change: flags and counters
' with default values, date-range and ID-list strings, shared DataTables and DataSet, and a
' row-colour structure.
Imports Newtonsoft.Json
Imports ESS.Bussines
Imports ESS.Objects
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.Drawing.Drawing2D
Partial Module mdlCommon
    Public gURLStuMan As String = String.Empty
    Public giaTri As Integer = 0
    Public giaTri_Close As Boolean = False
    Public Type_Import As Integer = 0
    Public showNote As Integer = 1
    Public gtbien As Integer = 0
    Public giatri_hoso As Integer = 1
    Public Color_Selected As BackColorRow
    Public gStuMan_ID_Sinhvien As Integer = 0
    Public gStuMan_ID_nguoidung As Integer = 0
    Public gTuNgay_kq As String = ""
    Public gDenngay_kq As String = ""
    Public gListID_Sv_Compare As String = ""
    Public Ds_bl_Nk As DataTable
    Public Ds_kk_Nk As DataTable
    ''' <summary>
    ''' Set once when the module is first used, to the base directory of the current application
    ''' domain.
    ''' </summary>
    Public gDefaultFolder As String = AppDomain.CurrentDomain.BaseDirectory
    Public gLinkRegister As String = ""
    Public mdtHinhthuckhenthuong As New DataSet
    Public giatri_hs As Integer = 0
    Public ID_NamhocDefault As Int16
    Public StrHinhthuck As String = ""
    Public strQuansu As String = ""

    ''' <summary>
    ''' Every field is an Integer and stays 0 until assigned, so Color_Selected starts with all five
    ''' at zero.
    ''' </summary>
    Public Structure BackColorRow
        Public Red As Integer
        Public Black As Integer
        Public LightYellow As Integer
        Public Green As Integer
        Public White As Integer
    End Structure


End Module
