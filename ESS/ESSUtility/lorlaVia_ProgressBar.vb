Namespace ESSUtility
    ''' <summary>
    ''' The progress of a long job over a master list (the upper bar) and, for each master row, a
    ''' slave list (the lower bar), with a message: set the maxima, call Show as the job goes, Close.
    ''' </summary>
    Public Class lorlaVia_ProgressBar
        Inherits Form

        Private ReadOnly lblThongBao As New Label With {.Dock = DockStyle.Top, .Height = 30, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly prgMaster As New ProgressBar With {.Dock = DockStyle.Top, .Height = 22}
        Private ReadOnly prgSlave As New ProgressBar With {.Dock = DockStyle.Top, .Height = 22}

        Public Sub New()
            Text = "Tiến trình"
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ControlBox = False
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterScreen
            ClientSize = New Size(420, 80)
            Controls.Add(prgSlave)
            Controls.Add(prgMaster)
            Controls.Add(lblThongBao)
        End Sub

        Public Property Master_Max As Integer
            Get
                Return prgMaster.Maximum
            End Get
            Set(ByVal value As Integer)
                prgMaster.Maximum = Math.Max(value, 0)
            End Set
        End Property

        Public Property Slave_Max As Integer
            Get
                Return prgSlave.Maximum
            End Get
            Set(ByVal value As Integer)
                prgSlave.Maximum = Math.Max(value, 0)
            End Set
        End Property

        ''' <summary>Shows the window (if hidden) with the bars at the given positions and the message.</summary>
        Public Overloads Sub Show(ByVal Master As Integer, ByVal Slave As Integer, ByVal ThongBao As String)
            prgMaster.Value = Math.Max(0, Math.Min(Master, prgMaster.Maximum))
            prgSlave.Value = Math.Max(0, Math.Min(Slave, prgSlave.Maximum))
            lblThongBao.Text = ThongBao
            If Not Visible Then MyBase.Show()
            Refresh()
        End Sub
    End Class
End Namespace
