''' <summary>The program's wait window (Show_WaitForm, SplashScreenManager.ShowForm(Me, GetType(WaitForm), ...)).</summary>
Public Class WaitForm
    Inherits DevExpress.XtraWaitForm.WaitForm
End Class
