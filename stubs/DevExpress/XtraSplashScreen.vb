' Stand-in for DevExpress (not to be had here): DevExpress.XtraSplashScreen and the plain wait
' form it shows. The wait form opens without blocking (the caller goes on with its work on the
' same thread) and is closed by CloseForm. Written from the program's calls only.
Imports DevExpress.XtraWaitForm

Namespace DevExpress.XtraSplashScreen
    Public Class SplashScreenManager
        Private Shared mDefault As New SplashScreenManager
        Private mForm As Form

        ''' <summary>The manager of the form shown last (one showing nothing before any is shown).</summary>
        Public Shared ReadOnly Property [Default] As SplashScreenManager
            Get
                Return mDefault
            End Get
        End Property

        ''' <summary>Shows a new form of the given type centred over the parent, without blocking.
        ''' The fade flags are kept only; a form already shown is closed first, or with
        ''' throwExceptionIfAlreadyOpened an InvalidOperationException is thrown.</summary>
        Public Shared Sub ShowForm(ByVal parentForm As Form, ByVal formType As Type, ByVal useFadeIn As Boolean,
                                   ByVal useFadeOut As Boolean, ByVal throwExceptionIfAlreadyOpened As Boolean)
            If mDefault.mForm IsNot Nothing Then
                If throwExceptionIfAlreadyOpened Then Throw New InvalidOperationException("The splash form is already open.")
                CloseForm(False)
            End If
            Dim form = CType(Activator.CreateInstance(formType), Form)
            form.ShowInTaskbar = False
            form.TopMost = True
            form.StartPosition = FormStartPosition.Manual
            Dim area As Rectangle = If(parentForm IsNot Nothing AndAlso parentForm.Visible,
                                       parentForm.RectangleToScreen(parentForm.ClientRectangle), Screen.PrimaryScreen.WorkingArea)
            form.Location = New Point(area.X + (area.Width - form.Width) \ 2, area.Y + (area.Height - form.Height) \ 2)
            form.Show()
            form.Refresh()
            mDefault = New SplashScreenManager With {.mForm = form}
        End Sub

        ''' <summary>Closes the form shown; with none shown, throws only if asked to.</summary>
        Public Shared Sub CloseForm(ByVal throwExceptionIfAlreadyClosed As Boolean)
            If mDefault.mForm Is Nothing Then
                If throwExceptionIfAlreadyClosed Then Throw New InvalidOperationException("The splash form is already closed.")
                Return
            End If
            mDefault.mForm.Close()
            mDefault.mForm.Dispose()
            mDefault.mForm = Nothing
        End Sub

        ''' <summary>Shows the text under the wait form's caption (and repaints it at once, as the
        ''' caller is busy on the same thread).</summary>
        Public Sub SetWaitFormDescription(ByVal description As String)
            Dim wait = TryCast(mForm, WaitForm)
            If wait Is Nothing Then Return
            wait.SetDescription(description)
            wait.Refresh()
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraWaitForm
    ''' <summary>A plain wait form: a caption and a description under it.</summary>
    Public Class WaitForm
        Inherits DevExpress.XtraEditors.XtraForm

        Private ReadOnly mDescription As New Label With {.Dock = DockStyle.Top, .Height = 28, .TextAlign = ContentAlignment.TopCenter, .Text = "Đang tải..."}

        Public Sub New()
            FormBorderStyle = FormBorderStyle.FixedSingle
            ControlBox = False
            Text = ""
            ClientSize = New Size(260, 70)
            Dim caption As New Label With {.Dock = DockStyle.Top, .Height = 32, .TextAlign = ContentAlignment.BottomCenter,
                                           .Text = "Vui lòng chờ", .Font = New Font(Font, FontStyle.Bold)}
            Controls.Add(mDescription)
            Controls.Add(caption)
        End Sub

        Public Sub SetDescription(ByVal description As String)
            mDescription.Text = description
        End Sub
    End Class
End Namespace
