''' <summary>
''' Holds the shared English flag and a check that walks the given text boxes in order. The check
''' stops at the first non-empty entry that IsNumeric rejects and reports in English or Japanese
''' according to the flag. Blank boxes pass.
''' </summary>
Module ModuleCommon
    '英語表示（メニューのチェックボックスで設定する）
    Public English As Boolean

    '空でない入力が全て数値か調べ、数値でなければエラーを表示して False を返す
    Public Function CheckNumeric(ByVal ParamArray txtBoxes() As TextBox) As Boolean
        For Each txtBox As TextBox In txtBoxes
            If txtBox.Text <> "" And Not IsNumeric(txtBox.Text) Then
                If English Then
                    MsgBox("Input is not a Numeric value.", MsgBoxStyle.OkOnly, "Error!")
                Else
                    MsgBox("数値以外の値が入っています。", MsgBoxStyle.OkOnly, "エラー！")
                End If
                Return False
            End If
        Next
        Return True
    End Function
End Module
