'座標は全てX+Yとしているが、グラフ上は逆である。
'Y+X とするのが、座標上は含まれる。

Public Class FormAngleLU
    '画面クリアー
    Private Sub btnClear_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnClear.Click
        ' Empties the four shape inputs but puts 0 back into both base coordinate boxes, so the
        ' next calculation needs only two shape values; the result boxes get the placeholder word
        ' for the current language.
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
    'キャンセル
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Reads the base point and exactly two of angle, length, width and height. It derives the
    ''' missing sides and the angle of the right triangle, writes each derived value into its empty
    ''' box, and then offsets the base point by the width and height.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        '角度
        Dim iAngle As Double        '角度
        Dim iLength As Double       '長さ
        Dim iHeight As Double       '縦
        Dim iWidth As Double        '横
        Dim iBaseX As Double        '基準座標X
        Dim iBaseY As Double        '基準座標Y
        Dim iRad As Double          'ラジアン（弧度法）
        ' Counts the filled fields; Kinds(1) and Kinds(2) take the codes of the first two, and
        ' index 0 is never used.
        Dim Count As Integer = 0    '入力ボックス数ー
        Dim Kinds(4) As Integer     '入力ボックス数分の配列



        Dim FirstKind, SecondKind As Integer

        ' Nothing below runs unless CheckNumeric returns True for the six boxes; the base boxes
        ' are then checked separately for being empty.
        If Not CheckNumeric(txtBX, txtBY, txtAngle, txtLength, txtWidth, txtHeight) Then Exit Sub

        If txtBX.Text = "" Or txtBY.Text = "" Then
            If English Then
                MsgBox("There is not Base cordinate.", MsgBoxStyle.OkOnly, "Error!")
            Else
                MsgBox("基準座標が入っていません。", MsgBoxStyle.OkOnly, "エラー！")
            End If
            Exit Sub
        Else
            ' The box text is converted to Double implicitly, so these assignments rely on the
            ' numeric check having passed.
            iBaseX = txtBX.Text
            iBaseY = txtBY.Text
        End If

        If (txtAngle.Text <> "") Then
            iAngle = txtAngle.Text
            ' The angle must lie strictly between 0 and 90 degrees, which keeps Sin, Cos and Tan
            ' positive and nonzero for every later division by them.
            If (iAngle <= 0) Then
                If English Then
                    MsgBox("Angle is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("角度にマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            ElseIf (iAngle >= 90) Then
                If English Then
                    MsgBox("Angle is 90 or over.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("角度に９０以上の値が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            End If
            'データがある場所が角度場所ならば
            Count = Count + 1
            Kinds(Count) = 1
        End If
        If (txtLength.Text <> "") Then
            iLength = txtLength.Text
            If (iLength <= 0) Then
                If English Then
                    MsgBox("Length is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("長さにマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            End If
            Count = Count + 1
            Kinds(Count) = 2
        End If
        If (txtWidth.Text <> "") Then
            iWidth = txtWidth.Text
            If (iWidth <= 0) Then
                If English Then
                    MsgBox("Width is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("横にマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            End If
            Count = Count + 1
            Kinds(Count) = 3
        End If
        If (txtHeight.Text <> "") Then
            iHeight = txtHeight.Text
            If (iHeight <= 0) Then
                If English Then
                    MsgBox("Height is a Minus value or Zero.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("縦にマイナスの値か０が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Exit Sub
            End If
            Count = Count + 1
            Kinds(Count) = 4
        End If
        '
        '必ず２ヶ所にのみ数値を入れる
        If Count <> 2 Then
            If English = True Then
                MsgBox("Only 2 data is accessible.", MsgBoxStyle.OkOnly, "Error!")
            Else
                MsgBox("２ヶ所のデータ以外は、受け付けられません。", MsgBoxStyle.OkOnly, "エラー！")
            End If
            Exit Sub
        End If

        ' Fields are checked in the fixed order angle(1), length(2), width(3), height(4), so
        ' FirstKind is always smaller than SecondKind, and FirstKind = 3 can only pair with
        ' SecondKind = 4.
        FirstKind = Kinds(1)
        SecondKind = Kinds(2)

        Select Case FirstKind
            '①角度がある場所ならば
            Case 1
                ' The angle is measured from the height side: width is the side opposite it,
                ' height the side next to it, and length the hypotenuse.
                iRad = iAngle * Math.PI / 180
                Select Case SecondKind
                    '長さがある場所ならば
                    Case 2
                        ' Example: angle 30 and length 10 give width 10 × 0.5 = 5.0000 and height
                        ' 10 × 0.8660 = 8.6603.
                        iWidth = iLength * Math.Sin(iRad)
                        iHeight = iLength * Math.Cos(iRad)
                        txtWidth.Text = Format(iWidth, "0.0000")
                        txtHeight.Text = Format(iHeight, "0.0000")
                    Case 3
                        '長さ
                        iLength = iWidth / Math.Sin(iRad)
                        ' Example: angle 30 and width 5 give length 5 / 0.5 = 10.0000 and height 5
                        ' / 0.5774 = 8.6603.
                        iHeight = iWidth / Math.Tan(iRad)
                        txtLength.Text = Format(iLength, "0.0000")
                        txtHeight.Text = Format(iHeight, "0.0000")
                    ' Only SecondKind = 4, the height, is left here.
                    Case Else
                        '長さ
                        iLength = iHeight / Math.Cos(iRad)
                        ' Example: angle 60 and height 5 give length 5 / 0.5 = 10.0000 and width 5
                        ' × 1.7321 = 8.6603.
                        iWidth = iHeight * Math.Tan(iRad)
                        txtLength.Text = Format(iLength, "0.0000")
                        txtWidth.Text = Format(iWidth, "0.0000")
                End Select
                '②長さがある場所ならば
            Case 2
                ' The side that was not entered is 0, so this compares the entered one.
                If (iWidth >= iLength Or iHeight >= iLength) Then
                    ' Rejecting a side equal to or longer than the length keeps the Asin and Acos
                    ' arguments below 1 and each square root taken of a positive number.
                    If English Then
                        MsgBox("Width or Height is Length or over.", MsgBoxStyle.OkOnly, "Error!")
                    Else
                        MsgBox("横か縦に長さ以上の値が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                    End If
                    Exit Sub
                End If
                If (SecondKind = 3) Then
                    ' Example: length 10 and width 6 give height √(100 − 36) = 8.0000 and an angle
                    ' of Asin(0.6) ≈ 36.8699 degrees.
                    iRad = Math.Asin(iWidth / iLength)
                    iHeight = Math.Sqrt(iLength * iLength - iWidth * iWidth)
                    txtHeight.Text = Format(iHeight, "0.0000")
                Else
                    iRad = Math.Acos(iHeight / iLength)
                    iWidth = Math.Sqrt(iLength * iLength - iHeight * iHeight)
                    txtWidth.Text = Format(iWidth, "0.0000")
                End If

                '③横の場所ならば
            Case Else
                ' Width and height are both entered here and height is above zero, so the division
                ' is defined. Example: width 3 and height 4 give length 5.0000 and angle
                ' Atan(0.75) ≈ 36.8699 degrees.
                iRad = Math.Atan(iWidth / iHeight)
                iLength = Math.Sqrt(iWidth * iWidth + iHeight * iHeight)
                txtLength.Text = Format(iLength, "0.0000")
        End Select

        '①角度が入っている場所でないならば
        If FirstKind > 1 Then
            ' An entered angle stays as typed; only a derived angle is converted from radians and
            ' written back.
            iAngle = iRad * 180 / Math.PI
            txtAngle.Text = Format(iAngle, "0.0000")
        End If


        '基準座標を元にして、計算座標（グラフ上は縦）を出す


        txtX.Text = Format(iBaseX - iWidth, "0.0000")
        ' The result lies left of and above the base, since width is subtracted from X and height
        ' added to Y. Example: base (10, 10), width 3 and height 4 give X 7.0000 and Y 14.0000.
        txtY.Text = Format(iBaseY + iHeight, "0.0000")

    End Sub

    Private Sub FormAngleLU_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only English texts are set here; otherwise the labels, buttons and title keep the texts
        ' they already have.
        If English = True Then
            Me.Text = "ANGLE CALCULATION   LEFT UP"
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
