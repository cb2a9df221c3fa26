' Declares part of a designer-generated Windows Forms form class with fields only, holding
' per-form state; no methods or logic appear here.
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class _MForm
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Private 安藤さん As 安藤里道クラス

    Friend TsetDLL As TestClass


    ''' <summary>
    ''' Object fields start as Nothing until assigned.
    ''' </summary>
    Private カレントセル As 行列番号クラス
    ''' <summary>
    ''' A Date field starts at Date.MinValue.
    ''' </summary>
    Private 前のクリック As Date
    Private ぼやり線登録中です As Integer
    Private 右クリックCMSどこから呼出 As 宣言.種どのDGV
    Private ホイールムーブ初期X As Integer
    Private ホイールムーブ初期Y As Integer
    Private プラ今回ゼロ工程作成中です As Boolean
    Private 今回上書きサイズ超過確認した As Boolean
    ''' <summary>
    ''' Boolean fields start as False.
    ''' </summary>
    Private 強制終了中です As Boolean
    Private 行いうた As Boolean
    Private 呼出id As Integer
    Private 言いました As Boolean
End Class
