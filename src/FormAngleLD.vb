''' <summary>
''' Solves a right triangle from any two of angle, length, width and height, fills in the missing
''' fields, and offsets a base coordinate by the width and height. The calculate handler checks the
''' inputs and records which fields were filled. It picks formulas by that pair and writes each
''' derived value back to four decimals. The angle lies between length and height, so width is the
''' side opposite it. The clear and load handlers reset the fields and choose English or Japanese
''' text through the shared English flag.
''' </summary>
Public Class FormAngleLD

    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Only the four triangle inputs are emptied.
        txtAngle.Text = ""
        txtHeight.Text = ""
        txtLength.Text = ""
        txtWidth.Text = ""
        ' The base coordinate is reset to "0" rather than emptied, so the empty-base check in
        ' btnCalc_Click still passes after a clear.
        txtBY.Text = "0"
        txtBX.Text = "0"
        If English = True Then
            txtX.Text = "Result"
            txtY.Text = "Result"
            Exit Sub
        End If
        txtX.Text = "計算結果"
        txtY.Text = "計算結果"
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each non-empty field adds its code to Kinds in a fixed order: angle 1, length 2, width 3,
    ''' height 4. So with exactly two inputs, Kinds(1) always holds the smaller code and Kinds(2)
    ''' the larger.
    ''' </summary>
    Private Sub btnCalc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalc.Click
        ' Any side that is not entered stays at its default of 0. The length comparison in Case 2
        ' and the final coordinate step rely on this.
        Dim Angle, BX, BY, Length, Width, Height, RAngle As Double
        Dim Kinds(4) As Integer
        Dim FirstKind, Count As Integer
        Dim SecondKind As Integer

        Count = 0
        ' The handler stops silently whenever CheckNumeric returns False.
        If Not CheckNumeric(txtBX, txtBY, txtAngle, txtLength, txtWidth, txtHeight) Then Exit Sub
        If txtBX.Text = "" Or txtBY.Text = "" Then
            If English = True Then
                MsgBox("There is not Base cordinate.", , "Error!")
                Exit Sub
            Else
                MsgBox("基準座標が入っていません。", , "エラー！")
                Exit Sub
            End If
        End If
        ' The text is assigned to a Double by implicit conversion.
        BX = txtBX.Text
        BY = txtBY.Text
        '-------------------------------
        If txtAngle.Text <> "" Then
            Angle = txtAngle.Text
            ' The angle must lie strictly between 0 and 90 degrees. That keeps Sin, Cos and Tan
            ' positive and finite, so the divisions in the angle branches never divide by zero.
            If Angle <= 0 Then
                If English = True Then
                    MsgBox("Angle is a Minus value or Zero.", , "Error!")
                    Exit Sub
                Else
                    MsgBox("角度にマイナスの値か０が入っています。", , "エラー！")
                    Exit Sub
                End If
            ElseIf Angle >= 90 Then
                If English = True Then
                    MsgBox("Angle is 90 or over.", , "Error!")
                    Exit Sub
                Else
                    MsgBox("角度に９０以上の値が入っています。", , "エラー！")
                    Exit Sub
                End If
            End If
            ' Count can reach 4 here. Only exactly two inputs pass the check below, so only
            ' Kinds(1) and Kinds(2) are ever read.
            Count = Count + 1
            Kinds(Count) = 1
        End If
        '-------------------------------
        If txtLength.Text <> "" Then
            Length = txtLength.Text
            If Length <= 0 Then
                If English = True Then
                    MsgBox("Length is a Minus value or Zero.", , "Error!")
                    Exit Sub
                Else
                    MsgBox("長さにマイナスの値か０が入っています。", , "エラー！")
                    Exit Sub
                End If
            End If
            Count = Count + 1
            Kinds(Count) = 2
        End If
        '-------------------------------
        If txtWidth.Text <> "" Then
            Width = txtWidth.Text
            If Width <= 0 Then
                If English = True Then
                    MsgBox("Width is a Minus value or Zero.", , "Error!")
                    Exit Sub
                Else
                    MsgBox("横にマイナスの値か０が入っています。", , "エラー！")
                    Exit Sub
                End If
            End If
            Count = Count + 1
            Kinds(Count) = 3
        End If
        '-------------------------------
        If txtHeight.Text <> "" Then
            Height = txtHeight.Text
            If Height <= 0 Then
                If English = True Then
                    MsgBox("Height is a Minus value or Zero.", , "Error!")
                    Exit Sub
                Else
                    MsgBox("縦にマイナスの値か０が入っています。", , "エラー！")
                    Exit Sub
                End If
            End If
            Count = Count + 1
            Kinds(Count) = 4
        End If
        '-------------------------------
        If Count <> 2 Then
            If English = True Then
                MsgBox("Only 2 data is accessible.", , "Error!")
                Exit Sub
            Else
                MsgBox("２ヶ所のデータ以外は、受け付けられません。", , "エラー！")
                Exit Sub
            End If
        End If
        '-------------------------------
        FirstKind = Kinds(1)
        ' This is the second input's code and is always greater than FirstKind. The inner Case
        ' Else therefore means height, and the outer Case Else means width with height.
        SecondKind = Kinds(2)
        '-------------------
        Select Case FirstKind
        '-------------------
        Case 1
            ' The angle is converted from degrees to radians for the Math functions. For example,
            ' 30 gives about 0.5236.
            RAngle = Angle * Math.PI / 180
            '#### 横(Width)ありか聞く ########################
            '---------------------
            Select Case SecondKind
            '---------------------
            Case 2
                ' For example, Length 10 with angle 30 gives Width 5.0000 and Height 8.6603.
                Width = Length * Math.Sin(RAngle)
                Height = Length * Math.Cos(RAngle)
                txtWidth.Text = Format(Width, "0.0000")
                txtHeight.Text = Format(Height, "0.0000")
                '-------------------------------------
            Case 3
                ' Width is the side opposite the angle, so the length is Width / Sin and the
                ' height is Width / Tan. For example, Width 5 with angle 30 gives Length 10.0000
                ' and Height 8.6603.
                Length = Width / Math.Sin(RAngle)
                Height = Width / Math.Tan(RAngle)
                txtLength.Text = Format(Length, "0.0000")
                txtHeight.Text = Format(Height, "0.0000")
                '-------------------------------------
            Case Else       '#### 縦(Height)ありか聞く ########################
                ' Height is the side next to the angle. For example, Height 8.6603 with angle 30
                ' gives Length 10.0000 and Width 5.0000.
                Length = Height / Math.Cos(RAngle)
                Width = Height * Math.Tan(RAngle)
                txtLength.Text = Format(Length, "0.0000")
                txtWidth.Text = Format(Width, "0.0000")
            End Select
            '###########################################################
        Case 2
            ' The side that was not entered is 0, so this compares the entered one.
            If Width >= Length Or Height >= Length Then
                If English = True Then
                    MsgBox("Width or Height is Length or over.", , "Error!")
                    Exit Sub
                Else
                    MsgBox("横か縦に長さ以上の値が入っています。", , "エラー！")
                    Exit Sub
                End If
            End If
            '#### 横(Width)ありか聞く ########################
            '---------------------
            Select Case SecondKind
            '---------------------
            Case 3
                ' The earlier length check keeps Width / Length below 1, so Asin is defined and
                ' the square root is taken of a positive number. For example, Width 6 with Length
                ' 10 gives an angle of 36.8699 and Height 8.0000.
                RAngle = Math.Asin(Width / Length)
                Height = Math.Sqrt(Length * Length - Width * Width)
                txtHeight.Text = Format(Height, "0.0000")
                '---------------------------------------------
            Case Else
                '#### 縦(Height)ありか聞く ########################
                RAngle = Math.Acos(Height / Length)
                ' For example, Height 8 with Length 10 gives Width 6.0000, and Acos(0.8) gives the
                ' same 36.8699 degrees.
                Width = Math.Sqrt(Length * Length - Height * Height)
                txtWidth.Text = Format(Width, "0.0000")
            End Select
            '###########################################################
        Case Else
            ' Both sides are positive here, so the ratio is finite and the angle is between 0 and
            ' 90 degrees. For example, Width 3 with Height 4 gives Length 5.0000 and an angle of
            ' 36.8699.
            RAngle = Math.Atan(Width / Height)
            Length = Math.Sqrt(Width * Width + Height * Height)
            txtLength.Text = Format(Length, "0.0000")
        End Select
        '-------------------------------------------------------------------------
        If FirstKind > 1 Then
            ' A FirstKind above 1 means the angle was not entered, so it is derived here and
            ' written back in degrees.
            Angle = RAngle * 180 / Math.PI
            ' When the angle was an input, its text box is left as typed.
            txtAngle.Text = Format(Angle, "0.0000")
        End If
        '-------------------------------------------------------------------------
        txtX.Text = Format(BX - Width, "0.0000")
        ' Both offsets are subtracted, so the result lies left of and below the base. For example,
        ' base (100, 50) with Width 6 and Height 8 gives X 94.0000 and Y 42.0000.
        txtY.Text = Format(BY - Height, "0.0000")
    End Sub

    Private Sub FormAngleLD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the English branch changes any text. Otherwise the designer's Japanese captions
        ' stay as they are.
        If English = True Then
            Me.Text = "ANGLE CALCULATION   LEFT DOWN"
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
            Exit Sub
        End If
    End Sub
End Class
