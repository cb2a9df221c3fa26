''' <summary>
''' Declares a class whose body here holds no members.
''' </summary>
Class 印刷設定ダイアログ

End Class
