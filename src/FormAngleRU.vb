''' <summary>
''' Solves a right triangle from exactly two of four entries (angle, length, width and height),
''' fills in the missing ones, and adds width and height to a base coordinate to give a result
''' point. btnCalc_Click reads each entry in a fixed order and records which kinds were given. It
''' then branches on the first and second kinds to choose the formulas and writes every answer back
''' as text with four decimals. Because of this, a second Calculate without Clear sees more than two
''' filled boxes and is rejected. The English flag picks the message and label language throughout,
''' and btnClear_Click restores the blank inputs and defaults the next calculation expects.
''' </summary>
Public Class FormAngleRU
    '***************************************************************************
    '       角度計算 右上
    '***************************************************************************
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        'クリアー

        '処理：画面の入力枠を全てクリアーする。

        '角度・長さ・横・高さ
        txtAngle.Text = ""
        ' The four triangle boxes are emptied so the next Calculate counts only newly typed
        ' entries.
        txtHeight.Text = ""
        txtLength.Text = ""
        txtWidth.Text = ""
        '基準座標のデフォルト
        txtBY.Text = "0"
        txtBX.Text = "0"
        '答えのデフォルト
        If English Then
            ' These placeholders match the ones set at load, so the result boxes look the same
            ' after Clear as on opening.
            txtX.Text = "Result"
            txtY.Text = "Result"
        Else
            txtX.Text = "計算結果"
            txtY.Text = "計算結果"
        End If

    End Sub

    ''' <summary>
    ''' The form is closed without touching any values.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '戻ってくる

        '処理：フォームを閉じる

        Me.Close()

    End Sub

    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' csita holds degrees and csitaRad radians; wX and wY are width and height, and wCX and
        ' wCY are the base coordinate.
        Dim csita, csitaRad, wX, wY, wCX, wCY As Double
        ' Kinds are stored at indexes 1 and 2 in the fixed order angle(1), length(2), width(3),
        ' height(4), so wFirstKind is always less than wSecondKind; the branches below rely on
        ' that order.
        Dim wKinds(4) As Integer
        Dim wFirstKind, wSecondKind As Integer
        Dim wLength As Double
        ' ix counts the entries found and is also the next free slot in wKinds, starting from
        ' index 1.
        Dim ix As Integer

        'データの空白チェック

        ix = 0

        If Not CheckNumeric(txtBX, txtBY, txtAngle, txtLength, txtWidth, txtHeight) Then Exit Sub

        'データ取り込み 基準座標
        If txtBX.Text = "" Or txtBY.Text = "" Then
            If English Then
                MsgBox("There is not Base cordinate.", MsgBoxStyle.OkOnly, "Error!")
            Else
                MsgBox("基準座標が入っていません。", MsgBoxStyle.OkOnly, "エラー！")
            End If
            Exit Sub
        Else
            ' Base values are not sign-checked, so zero or negative coordinates are accepted.
            wCX = CDbl(txtBX.Text)
            wCY = CDbl(txtBY.Text)
        End If

        'データ取り込み 角度
        If txtAngle.Text <> "" Then
            csita = CDbl(txtAngle.Text)
            ' The angle must lie strictly between 0 and 90, because Sin and Tan are zero at 0 and
            ' Cos is zero at 90, which are the divisors in the formulas below.
            If csita <= 0 Then
                If English Then
                    MsgBox("Angle is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("角度にマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            ElseIf csita >= 90 Then
                If English Then
                    MsgBox("Angle is 90 or over.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("角度に９０以上の値が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            End If
            ix = ix + 1
            wKinds(ix) = 1
        End If

        'データ取り込み 長さ

        If txtLength.Text <> "" Then
            wLength = CDbl(txtLength.Text)
            ' Length, width and height are each required to be positive, so a zero entry can never
            ' reach a division or a square root below.
            If wLength <= 0 Then
                If English Then
                    MsgBox("Length is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("長さにマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            End If
            ix = ix + 1
            wKinds(ix) = 2
        End If

        'データ取り込み 横

        If txtWidth.Text <> "" Then
            wX = CDbl(txtWidth.Text)
            If wX <= 0 Then
                If English Then
                    MsgBox("Width is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("横にマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            End If
            ix = ix + 1
            wKinds(ix) = 3
        End If

        'データ取り込み 高さ

        If txtHeight.Text <> "" Then
            wY = CDbl(txtHeight.Text)
            If wY <= 0 Then
                If English Then
                    MsgBox("Height is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("縦にマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            End If
            ix = ix + 1
            wKinds(ix) = 4
        End If

        'データは２ヶ所かどうかをチェック

        If ix <> 2 Then
            If English Then
                MsgBox("Only 2 data is accessible.", MsgBoxStyle.OkOnly, "Error!")
            Else
                MsgBox("２ヶ所のデータ以外は、受け付けられません。", MsgBoxStyle.OkOnly, "エラー！")
            End If
            Exit Sub
        End If

        '2ヶ所のデータの種類を知る

        wFirstKind = wKinds(1)
        wSecondKind = wKinds(2)

        '答えを求める

        If wFirstKind = 1 Then
            ' Degrees to radians for Math.Sin, Cos and Tan.
            csitaRad = csita * Math.PI / 180

            ' The angle pairs with one other kind here: 2 for length, 3 for width, otherwise 4 for
            ' height.
            If wSecondKind = 2 Then
                '長さはあるので横を求める
                wX = wLength * Math.Sin(csitaRad)
                ' The angle is measured from the height side: angle 30 and length 10 give width
                ' 5.0000 and height 8.6603.
                wY = wLength * Math.Cos(csitaRad)
                txtWidth.Text = Format(wX, "0.0000")
                txtHeight.Text = Format(wY, "0.0000")
            ElseIf wSecondKind = 3 Then
                ' Width is the side opposite the angle: width 5 and angle 30 give length 10.0000
                ' and height 8.6603.
                wLength = wX / Math.Sin(csitaRad)
                wY = wX / Math.Tan(csitaRad)
                txtLength.Text = Format(wLength, "0.0000")
                txtHeight.Text = Format(wY, "0.0000")
            Else
                ' Height is the side next to the angle: height 8.6603 and angle 30 give length
                ' 10.0000 and width 5.0000.
                wLength = wY / Math.Cos(csitaRad)
                wX = wY * Math.Tan(csitaRad)
                txtLength.Text = Format(wLength, "0.0000")
                txtWidth.Text = Format(wX, "0.0000")
            End If

        ElseIf wFirstKind = 2 Then
            ' The side that was not entered is 0, so this compares the entered one.
            If wX >= wLength Or wY >= wLength Then
                ' Equality is rejected too, since it would make the remaining side zero and the
                ' angle exactly 90 or 0 degrees.
                If English Then
                    MsgBox("Width or Height is Length or over.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("横か縦に長さ以上の値が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            End If
            If wSecondKind = 3 Then
                ' Length 10 and width 6 give height 8.0000 and an angle of 36.8699.
                csitaRad = Math.Asin(wX / wLength)
                wY = Math.Sqrt(wLength * wLength - wX * wX)
                txtHeight.Text = Format(wY, "0.0000")
            Else
                ' Only height can remain as the second kind here: length 10 and height 8 give
                ' width 6.0000 and an angle of 36.8699.
                csitaRad = Math.Acos(wY / wLength)
                wX = Math.Sqrt(wLength * wLength - wY * wY)
                txtWidth.Text = Format(wX, "0.0000")
            End If
        Else
            ' Both sides are positive here, so the angle falls between 0 and 90 degrees: width 3
            ' and height 4 give length 5.0000 and angle 36.8699.
            csitaRad = Math.Atan(wX / wY)
            wLength = Math.Sqrt(wX * wX + wY * wY)
            txtLength.Text = Format(wLength, "0.0000")
        End If

        ' When the angle was typed in (wFirstKind = 1), its text is left as entered.
        If wFirstKind > 1 Then
            ' Every branch where the angle was derived leaves it in radians, so it is turned back
            ' into degrees for display.
            csita = csitaRad * 180 / Math.PI
            txtAngle.Text = Format(csita, "0.0000")
        End If

        '基準座標がゼロ以外のときの計算。

        wX = wCX + wX
        wY = wCY + wY

        ' The result is the corner reached by moving right by the width and up by the height from
        ' the base: base 100, 50 with width 3 and height 4 gives 103.0000, 54.0000.
        txtX.Text = Format(wX, "0.0000")
        txtY.Text = Format(wY, "0.0000")

    End Sub

    Private Sub FormAngleRU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All captions are replaced only in English mode; otherwise the form keeps its existing
        ' texts.
        If English Then
            Me.Text = "ANGLE CALCULATION   RIGHT UP"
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
