' Keeps one shared splash form: ShowSplash creates and shows it only while none exists, labels it
' "VER" plus the executing assembly's version, and Form returns it. セットメッセージ and 終了せよ act on that
' shared instance rather than Me, so ShowSplash must run first.
Public NotInheritable Partial Class スプラッシュ

    'Strictly for Form creation purposes.
    Public Sub New()
        Me.InitializeComponent()
    End Sub

    'Exposes the form to the namespace.  Namespace.Form
    Private Shared _form As スプラッシュ = Nothing
    Public Shared ReadOnly Property Form() As スプラッシュ
        Get
            Return _form
        End Get
    End Property

    'Show the form
    Public Shared Sub ShowSplash()
        If _form Is Nothing Then
            Dim BIMMyAssembly As Reflection.Assembly
            _form = New スプラッシュ
            BIMMyAssembly = Reflection.Assembly.GetExecutingAssembly
            Dim appVersion As System.Version = BIMMyAssembly.GetName.Version
            Dim sVersion As String = "VER" & appVersion.ToString
            _form.Version.Text = sVersion
            _form.Show()
        End If
    End Sub
    Public Sub 終了せよ()
        _form.Close()
        _form.Dispose()
    End Sub

    Public Sub セットメッセージ(msg As String)
        _form.処理状況.Text = msg
        ' Refresh repaints the label at once, so the new message appears even while the UI thread
        ' is busy.
        _form.処理状況.Refresh()
    End Sub
End Class
