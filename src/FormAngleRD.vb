''' <summary>
''' Solves a right triangle from any two of angle, length, width and height, and places the far end
''' of the length relative to a base point. The calculate handler validates each field, records
''' which ones were filled in the order angle, length, width, height, and needs exactly two. Of the
''' four geometry fields, only the blank ones are written back: the computed sides, and the angle
''' when it was not entered. The angle is measured from the vertical, so width is the side opposite
''' it and height the side next to it. The result point is the base point shifted right by the width
''' and down by the height.
''' </summary>
Public Class FormAngleRD

    ''' <summary>
    ''' Side fields go back to empty, but the base coordinates go to "0" because calculation refuses
    ''' a blank base. The result boxes get the same placeholder text the English load sets.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        txtAngle.Text = ""
        txtHeight.Text = ""
        txtLength.Text = ""
        txtWidth.Text = ""
        txtBY.Text = "0"
        txtBX.Text = "0"
        If English = True Then
            txtX.Text = "Result"
            txtY.Text = "Result"
        Else
            txtX.Text = "計算結果"
            txtY.Text = "計算結果"
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each accepted field adds its code (1 angle, 2 length, 3 width, 4 height) to Kinds at the
    ''' next index from 1. At most four codes are stored, which fits Kinds(4). Any message exits
    ''' before the triangle is solved or a text box is changed.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        Dim a, L, H As Double
        Dim n As Integer

        Dim Kinds(4) As Integer
        Dim BY, BX As Double
        Dim FirstKind, SecondKind As Integer

        n = 0
        If Not CheckNumeric(txtBX, txtBY, txtAngle, txtLength, txtWidth, txtHeight) Then Exit Sub
        If txtBX.Text = "" Or txtBY.Text = "" Then
            If English = True Then
                MsgBox("There is not Base cordinate.", MsgBoxStyle.OkOnly, "Error!")
                Exit Sub
            Else
                MsgBox("基準座標が入っていません。", MsgBoxStyle.OkOnly, "エラー！")
                Exit Sub
            End If
        Else
            BX = CDbl(txtBX.Text)
            BY = CDbl(txtBY.Text)
        End If

        If txtAngle.Text <> "" Then
            a = CDbl(txtAngle.Text)
            ' Keeping the angle strictly between 0 and 90 means Sin, Cos and Tan are never zero,
            ' so the divisions in the angle branches below stay finite.
            If a <= 0 Then
                If English = True Then
                    MsgBox("Angle is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                    Exit Sub
                Else
                    MsgBox("角度にマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                    Exit Sub
                End If
            ElseIf a >= 90 Then
                If English = True Then
                    MsgBox("Angle is 90 or over.", MsgBoxStyle.OkOnly, "Error!")
                    Exit Sub
                Else
                    MsgBox("角度に９０以上の値が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                    Exit Sub
                End If
            Else
                ' Fields are checked in code order, so Kinds(1) always holds the smaller code. The
                ' branches below rely on FirstKind < SecondKind.
                n = n + 1
                Kinds(n) = 1
            End If
        End If

        If txtLength.Text <> "" Then
            L = CDbl(txtLength.Text)
            If L <= 0 Then
                If English = True Then
                    MsgBox("Length is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                    Exit Sub
                Else
                    MsgBox("長さにマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                    Exit Sub
                End If
            Else
                n = n + 1
                Kinds(n) = 2
            End If
        End If
        Dim Rad, W As Double
        If txtWidth.Text <> "" Then
            W = CDbl(txtWidth.Text)
            If W <= 0 Then
                If English = True Then
                    MsgBox("Width is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                    Exit Sub
                Else
                    MsgBox("横にマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                    Exit Sub
                End If
            Else
                n = n + 1
                Kinds(n) = 3
            End If
        End If
        If txtHeight.Text <> "" Then
            H = CDbl(txtHeight.Text)
            If H <= 0 Then
                If English = True Then
                    MsgBox("Height is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                    Exit Sub
                Else
                    MsgBox("縦にマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                    Exit Sub
                End If
            Else
                n = n + 1
                Kinds(n) = 4
            End If
        End If

        ' Both one field and three or more fields are refused. For example, angle, length and
        ' width give n = 3, which fails here even if the values agree.
        If n <> 2 Then
            If English = True Then
                MsgBox("Only 2 data is accessible.", MsgBoxStyle.OkOnly, "Error!")
                Exit Sub
            Else
                MsgBox("２ヶ所のデータ以外は、受け付けられません。", MsgBoxStyle.OkOnly, "エラー！")
                Exit Sub
            End If
        End If

        FirstKind = Kinds(1)
        SecondKind = Kinds(2)

        If FirstKind = 1 Then
            ' For example, angle 30 and length 10 give width 10 × 0.5 = 5.0000 and height 10 ×
            ' 0.8660 = 8.6603.
            Rad = a * Math.PI / 180
            If SecondKind = 2 Then
                W = L * Math.Sin(Rad)
                H = L * Math.Cos(Rad)
                txtWidth.Text = Format(W, "0.0000")
                txtHeight.Text = Format(H, "0.0000")
            ElseIf SecondKind = 3 Then
                ' For example, width 5 at 30 degrees gives length 5 / 0.5 = 10.0000 and height 5 /
                ' 0.5774 = 8.6603.
                L = W / Math.Sin(Rad)
                H = W / Math.Tan(Rad)
                txtLength.Text = Format(L, "0.0000")
                txtHeight.Text = Format(H, "0.0000")
            Else
                L = H / Math.Cos(Rad)
                W = H * Math.Tan(Rad)
                txtLength.Text = Format(L, "0.0000")
                txtWidth.Text = Format(W, "0.0000")
            End If
        ElseIf FirstKind = 2 Then
            ' The side that was not entered is 0, so this compares the entered one.
            If W >= L Or H >= L Then
                If English = True Then
                    MsgBox("Width or Height is Length or over.", MsgBoxStyle.OkOnly, "Error!")
                    Exit Sub
                Else
                    MsgBox("横か縦に長さ以上の値が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                    Exit Sub
                End If
            End If
            ' This check guarantees W / L and H / L are below 1, so Asin, Acos and the square root
            ' get valid input. For example, length 10 and width 6 give height 8 and angle 36.8699.
            If SecondKind = 3 Then
                Rad = Math.Asin(W / L)
                H = Math.Sqrt((L * L) - (W * W))
                txtHeight.Text = Format(H, "0.0000")
            Else
                Rad = Math.Acos(H / L)
                W = Math.Sqrt((L * L) - (H * H))
                txtWidth.Text = Format(W, "0.0000")
            End If
        Else
            ' Reaching here means FirstKind is 3, so SecondKind must be 4: width and height were
            ' given.
            Rad = Math.Atan(W / H)
            ' For example, width 3 and height 4 give length 5 and an angle of Atan(0.75), which is
            ' 36.8699 degrees.
            L = Math.Sqrt((W * W) + (H * H))
            txtLength.Text = Format(L, "0.0000")
        End If
        ' When the angle was entered, Rad was derived from it, and the typed text is left as it
        ' is.
        If FirstKind > 1 Then
            a = Rad * 180 / Math.PI
            txtAngle.Text = Format(a, "0.0000")
        End If


        ' Y is reduced by the height, so the point lies below and to the right of the base. For
        ' example, base (0, 0), angle 30 and length 10 give (5.0000, -8.6603).
        txtX.Text = Format(BX + W, "0.0000")
        txtY.Text = Format(BY - H, "0.0000")
    End Sub

    ''' <summary>
    ''' Only the English setting changes the captions. Otherwise the texts set at design time stay
    ''' in place.
    ''' </summary>
    Private Sub FormAngleRD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If English = True Then
            Me.Text = "ANGLE CALCULATION   RIGHT DOWN"
            Label1.Text = "Input 2 area of light blue color."
            Label2.Text = "Datum coordinate"
            Label5.Text = "If input Datum coordinate, get Result. "
            Label6.Text = "Angle"
            Label7.Text = "Result is Copiable."
            Label8.Text = "Height"
            Label9.Text = "Width"
            Label10.Text = "Length"
            btnClear.Text = "CLEAR"
            btnCalc.Text = "CALCULATE"
            btnCancel.Text = "CANCEL"
            txtX.Text = "Result"
            txtY.Text = "Result"
        End If
    End Sub
End Class
