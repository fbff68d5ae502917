' Reconfigures the second filter row whenever its field choice changes. The chosen field decides
' which operator rows from PhanLop_Bussines.TableOperator fill cmbOpera2. It also decides whether
' cmbValue2 is typed freely or filled with fixed choices.
Imports ESS.Bussines

Imports ESSUtility.MsgBus.mdlMsg
Imports ESSUtility.CommonBus.mdlCommon
Partial Public Class lorlaVia_PhanLopChoSinhVien
    Inherits System.Windows.Forms.Form

    Private Sub cmbF2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbF2.SelectedIndexChanged

        Try
            ' Returns while Loader is False, so selections made before it is set change neither
            ' combo.
            If Not Loader Then Exit Sub
            Dim dv As New DataView
            Dim PhanLop As New PhanLop_Bussines
            ' These text-like fields allow only operator IDs 1 and 7, with a typed value.
            If Me.cmbF2.SelectedValue = "Ho_ten" Or Me.cmbF2.SelectedValue = "Ma_sv" Or Me.cmbF2.SelectedValue = "Nganh_tuyen_sinh" Or Me.cmbF2.SelectedValue = "Ten_nganh" Or Me.cmbF2.SelectedValue = "Lop" Or Me.cmbF2.SelectedValue = "SBD" Then
                dv = PhanLop.TableOperator
                dv.RowFilter = "ID=1 or ID=7"

                Me.cmbValue2.DropDownStyle = ComboBoxStyle.Simple
            Else
                ' Each of these two fields allows only operator ID 1 and takes its value from a
                ' lookup table as a pick list.
                If Me.cmbF2.SelectedValue = "Dang_ky_hoc" Then
                    dv = PhanLop.TableOperator
                    dv.RowFilter = "ID=1"
                    FillCombo(Me.cmbValue2, PhanLop.TableNhapHoc())
                    Me.cmbValue2.DropDownStyle = ComboBoxStyle.DropDownList
                ElseIf Me.cmbF2.SelectedValue = "ID_gioi_tinh" Then
                    dv = PhanLop.TableOperator
                    dv.RowFilter = "ID=1"
                    FillCombo(Me.cmbValue2, PhanLop.TableGioiTinh())
                    Me.cmbValue2.DropDownStyle = ComboBoxStyle.DropDownList
                Else
                    ' Any other field gets every operator except IDs 7 and 2.
                    dv = PhanLop.TableOperator
                    dv.RowFilter = "ID<>7 And ID<>2"
                    Me.cmbValue2.DropDownStyle = ComboBoxStyle.Simple
                End If
            End If
            ' Every branch sets dv, so each accepted change refills the operators; failures are
            ' shown as a message, not raised.
            FillCombo(Me.cmbOpera2, dv)
        Catch ex As Exception
            Thongbao(ex.Message, MsgBoxStyle.Information, "Thông báo", ContentAlignment.MiddleCenter)
        End Try
    End Sub
End Class
