Module ModuleCommon
    '英語表示（メニューのチェックボックスで設定する）
    Public English As Boolean
End Module
