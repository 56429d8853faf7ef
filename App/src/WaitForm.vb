''' <summary>
''' The wait form that the program passes to SplashScreenManager.ShowForm while it works.
''' </summary>
Public Class WaitForm
    Inherits DevExpress.XtraWaitForm.WaitForm
End Class
