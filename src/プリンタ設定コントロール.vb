' A user control that lets the user pick a printer and paper size for a PrintDocument it holds,
' and shows margin values. setプリントダイアログ must be called first: it stores the document and fills the
' printer list. Picking a printer in CB0 writes its name into the document and refills CB1 with
' that printer's paper sizes. Picking a paper in CB1 writes it into the document's default page
' settings. SET指定プリンタと用紙 drives the same path from code, and the GET functions read the current
' choice back from the document.
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.StartPanel
Imports Microsoft.VisualBasic.CallType

Public Class プリンタ設定コントロール
    ''' <summary>
    ''' The shared document that the combo boxes, their handlers and the GET functions all read and
    ''' write, so it must be assigned through setプリントダイアログ before they are used.
    ''' </summary>
    Public パブ_PD As PrintDocument
    Public Sub オンオフ設定(ByVal プリンタ As Boolean, ByVal 用紙サイズ As Boolean, ByVal 余白 As Boolean)
        CB0.Enabled = プリンタ
        CB1.Enabled = 用紙サイズ
        GB余白.Enabled = 余白
    End Sub
    Public Sub setプリントダイアログ(ByRef 参照プリントダイアログ As PrintDocument)
        パブ_PD = 参照プリントダイアログ
        コンボボックスにプリンタをセット()
    End Sub
    ''' <summary>
    ''' Only fills the four margin inputs; nothing here copies them into パブ_PD.
    ''' </summary>
    Public Sub 余白初期値セット(ByVal 上ミリ As Integer, ByVal 下ミリ As Integer, ByVal 左ミリ As Integer, ByVal 右ミリ As Integer)
        Me.余白左.Value = 左ミリ
        Me.余白上.Value = 上ミリ
        Me.余白右.Value = 右ミリ
        Me.余白下.Value = 下ミリ
    End Sub
    Public Sub コンボボックスに用紙サイズをセット()
        CB1.Items.Clear()
        CB1.DisplayMember = "PaperName"
        共有メモリ.時間測定("コンボ用紙セット1")
        Dim 用紙 As System.Drawing.Printing.PaperSize

        Dim 用紙色々 As PrinterSettings.PaperSizeCollection = パブ_PD.PrinterSettings.PaperSizes
        共有メモリ.時間測定("コンボ用紙セット2")
        Dim 最終番号 As Integer = パブ_PD.PrinterSettings.PaperSizes.Count - 1
        共有メモリ.時間測定("コンボ用紙セット22")
        ' Items are added in collection order, so CB1.SelectedIndex is also an index into
        ' PaperSizes, which CB1_SelectedIndexChanged relies on.
        For i = 0 To 最終番号
            共有メモリ.時間測定("コンボ用紙セット3")
            用紙 = 用紙色々(i)
            CB1.Items.Add(用紙)
        Next
        共有メモリ.時間測定("コンボ用紙セット4")
        CB1.Text = パブ_PD.DefaultPageSettings.PaperSize.PaperName
        共有メモリ.時間測定("コンボ用紙セット5")
    End Sub
#Region "プリンタサイズコンボボックス"
    Private Sub CB1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB1.SelectedIndexChanged
        ' Sizes are compared by ToString so that the setting is written only when the choice
        ' actually differs.
        If パブ_PD.DefaultPageSettings.PaperSize.ToString() <> パブ_PD.PrinterSettings.PaperSizes(CB1.SelectedIndex).ToString() Then
            パブ_PD.DefaultPageSettings.PaperSize = パブ_PD.PrinterSettings.PaperSizes(CB1.SelectedIndex)
        End If
    End Sub
    'プリンタボックス
    Public Sub コンボボックスにプリンタをセット()
        Dim P As Integer
        Dim pName As String
        For P = 0 To System.Drawing.Printing.PrinterSettings.InstalledPrinters.Count - 1
            pName = System.Drawing.Printing.PrinterSettings.InstalledPrinters(P)
            ' Inserting at position 0 lists the printers in reverse of InstalledPrinters order.
            CB0.Items.Insert(0, pName)
        Next P
        CB0.Text = パブ_PD.PrinterSettings.PrinterName
    End Sub
    Private Sub CB0_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB0.SelectedIndexChanged
        ' The index is -1 when the text matches no entry, so the document is left unchanged.
        If CB0.SelectedIndex = -1 Then Return
        If パブ_PD.PrinterSettings.PrinterName <> CB0.Text Then
            パブ_PD.PrinterSettings.PrinterName = CB0.Text
            コンボボックスに用紙サイズをセット()
        End If
    End Sub
#End Region
    Public Function GET現在プリンタ() As String
        Return パブ_PD.PrinterSettings.PrinterName
    End Function
    Public Function GET現在用紙() As System.Drawing.Printing.PaperSize
        Return パブ_PD.DefaultPageSettings.PaperSize
    End Function
    Public Sub SET指定プリンタと用紙(ByVal プリンタ名 As String, ByVal 用紙 As System.Drawing.Printing.PaperSize)
        Dim CB0要素 As String
        For Each CB0要素 In CB0.Items
            ' The printer name is matched case-insensitively, and the paper is matched by ToString
            ' against the refreshed CB1 list.
            If StrComp(プリンタ名, CB0要素, vbTextCompare) = 0 Then
                パブ_PD.PrinterSettings.PrinterName = プリンタ名
                CB0.Text = パブ_PD.PrinterSettings.PrinterName
                コンボボックスに用紙サイズをセット()
                For Each 要素 As PaperSize In CB1.Items
                    If 用紙.ToString = 要素.ToString Then
                        パブ_PD.DefaultPageSettings.PaperSize = 要素
                        CB1.Text = パブ_PD.DefaultPageSettings.PaperSize.PaperName
                    End If
                Next
            End If
        Next
    End Sub
#Region "プリンタの設定を開く"
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        プリンタの設定を開くボタンを押したコード()
    End Sub
    Private Sub プリンタの設定を開くボタンを押したコード()
        ' Any exception from the properties dialog is shown to the user in two message boxes
        ' instead of being passed to the caller.
        Try
            Dim dialogResult As DialogResult = New DialogResult
            dialogResult = APIプリンタ設定クラス.ShowPrinterProperties(Me, パブ_PD)
        Catch ex As Exception
            MsgBox("プリンタ設定の際にエラーが発生しました")
            MsgBox("「スタートボタン」→「プリンタとFAX」よりプリンタを右クリックのプロパティで、" + vbCrLf + "プリンタのデフォルト設定を一旦変更することでご対応お願いいたします")
            Exit Sub
        End Try
    End Sub
#End Region
End Class
