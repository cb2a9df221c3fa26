''' <summary>
''' Declares a class body that defines no fields, methods or other members.
''' </summary>
Class タイトル枠デザイナ
End Class
