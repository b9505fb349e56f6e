''' <summary>
''' 更新履歴フォーム。
''' </summary>
Public Class FrmUpdateHistory
    Inherits Form

End Class
