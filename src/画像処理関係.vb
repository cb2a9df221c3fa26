' Helpers that make resized Bitmaps from an in-memory image or from a file path, fetch thumbnails
' through an image metadata property or GetThumbnailImage, and adjust contrast or brightness of a
' Bitmap in place. The in-place functions lock the pixels as 24-bit RGB. When a resize function
' fails, it returns a copy of the 読込エラー resource instead. The thumbnail functions return Nothing
' on failure. サムネイル取得高中速複合 tries the metadata thumbnail first and falls back to サムネイル取得中速.
Imports System.Drawing.Imaging
Module 画像処理関係

    ''' <summary>
    ''' Stretches the source to exactly 幅 by 高 with default interpolation, so the aspect ratio is
    ''' not kept; any exception yields the 読込エラー resource scaled to that size.
    ''' </summary>
    Function 単純拡大画像取得_fromイメージ(ByVal イメージ As Bitmap, ByVal 幅 As Integer, 高 As Integer) As Bitmap
        Dim 新イメージ As Bitmap
        Try
            Dim swn As New RectangleF(0, 0, 幅, 高)
            新イメージ = New Bitmap(CInt(swn.Width), CInt(swn.Height))
            Using draw As Graphics = Graphics.FromImage(新イメージ)
                draw.DrawImage(イメージ, swn)
            End Using
            Return 新イメージ
        Catch ex As Exception
            Return New Bitmap(My.Resources.読込エラー, 幅, 高)
        End Try

    End Function
    ''' <summary>
    ''' Same as 単純拡大画像取得_fromイメージ but with bicubic interpolation; 画像クラス uses it to build its reduced
    ''' copy.
    ''' </summary>
    Function 高画質縮小画像取得_fromイメージ(ByVal イメージ As Bitmap, ByVal 幅 As Integer, 高 As Integer) As Bitmap
        Dim 新イメージ As Bitmap
        Try
            Dim swn As New RectangleF(0, 0, 幅, 高)
            新イメージ = New Bitmap(CInt(swn.Width), CInt(swn.Height))
            Using draw As Graphics = Graphics.FromImage(新イメージ)
                draw.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                draw.DrawImage(イメージ, swn)
            End Using
            Return 新イメージ
        Catch ex As Exception
            Return New Bitmap(My.Resources.読込エラー, 幅, 高)
        End Try

    End Function
    ''' <summary>
    ''' 引数内のサイズを、長辺として回転状態を変えずに、リサイズ・Bitmap化します
    ''' </summary>
    Function リサイズ_サイズ指定(フルパス As String, 長辺 As Integer) As Bitmap
        Dim 幅 As Integer, 高さ As Integer
        Try
            Using FS As System.IO.FileStream = System.IO.File.OpenRead(フルパス)
                ' Gazo and the stream are disposed on leaving the Using blocks, so the returned
                ' Bitmap is a separate drawing of them.
                Using Gazo As Image = Image.FromStream(FS, False, False)
                    Dim 原幅 As Integer = Gazo.Width
                    Dim 原高 As Integer = Gazo.Height
                    ' Scales the longer side to 長辺; e.g. 3000x2000 with 長辺 600 gives 600x400, and
                    ' 2000x3000 gives 400x600. Square images take the Else branch.
                    If 原幅 < 原高 Then
                        高さ = 長辺
                        幅 = 原幅 * 高さ / 原高
                    Else
                        幅 = 長辺
                        高さ = 原高 * 幅 / 原幅
                    End If
                    Dim swn As New RectangleF(0, 0, 幅, 高さ)
                    Dim DestinationBitmap As New Bitmap(CInt(swn.Width), CInt(swn.Height))
                    Using graph As Graphics = Graphics.FromImage(DestinationBitmap)
                        graph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                        graph.DrawImage(Gazo, swn)
                    End Using
                    Return DestinationBitmap
                End Using
            End Using
        Catch ex As Exception
            ' 幅 and 高さ stay 0 when the failure comes before they are computed, e.g. a missing
            ' file, so the error resource is returned at its own size rather than scaled to zero.
            If 幅 <= 0 Or 高さ <= 0 Then Return New Bitmap(My.Resources.読込エラー)
            Return New Bitmap(My.Resources.読込エラー, 幅, 高さ)
        End Try
    End Function
    ''' <summary>
    ''' 引数内の割合指定で、リサイズ・Bitmap化します
    ''' </summary>
    Function リサイズ_割合指定(フルパス As String, パーセント As Integer) As Bitmap
        Dim 幅 As Integer, 高さ As Integer
        Try
            Using FS As System.IO.FileStream = System.IO.File.OpenRead(フルパス)
                Dim Gazo As Image = Image.FromStream(FS, False, False)
                幅 = Gazo.Width * パーセント / 100.0
                高さ = Gazo.Height * パーセント / 100.0
                ' パーセント applies to both sides; 50 on an 800x600 file gives 400x300.
                Dim swn As New RectangleF(0, 0, 幅, 高さ)
                Dim DestinationBitmap As New Bitmap(CInt(swn.Width), CInt(swn.Height))
                Using graph As Graphics = Graphics.FromImage(DestinationBitmap)
                    graph.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                    graph.DrawImage(Gazo, swn)
                End Using
                Return DestinationBitmap
            End Using
        Catch ex As Exception
            If 幅 <= 0 Or 高さ <= 0 Then Return New Bitmap(My.Resources.読込エラー)
            Return New Bitmap(My.Resources.読込エラー, 幅, 高さ)
        End Try
    End Function
    Function 高画質縮小画像取得(ByVal フルパス As String, ByVal 幅 As Integer, 高 As Integer) As Bitmap
        Try
            Using FS As System.IO.FileStream = System.IO.File.OpenRead(フルパス)
                Dim Gazo As Image = Image.FromStream(FS, False, False)
                Dim 元高 As Integer = Gazo.Height
                Dim 元幅 As Integer = Gazo.Width
                Dim 基準高 As Integer
                Dim 基準幅 As Integer
                Dim 元ratio As Single = 元高 / 元幅
                Dim 基準ratio As Single = 高 / 幅
                ' Fits the image inside 幅 x 高 keeping its ratio, pinning the height when the
                ' source is relatively taller than the box and the width otherwise; e.g. 1000x2000
                ' into 300x300 has ratio 2 > 1 and gives 150x300.
                If 元ratio > 基準ratio Then
                    '元基準
                    基準高 = 高
                    基準幅 = 高 * 元幅 / 元高
                Else
                    '基準多基準
                    基準幅 = 幅
                    基準高 = 幅 * 元高 / 元幅
                End If
                Dim swn As New RectangleF(0, 0, 基準幅, 基準高)
                Dim 新イメージ As New Bitmap(CInt(swn.Width), CInt(swn.Height))
                Dim draw As Graphics = Graphics.FromImage(新イメージ)
                draw.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
                draw.DrawImage(Gazo, swn)
                Return 新イメージ
            End Using
        Catch ex As Exception
            ' On failure the error resource fills the whole requested box, not the fitted size.
            Return New Bitmap(My.Resources.読込エラー, 幅, 高)
        End Try

    End Function
    Function サムネイル取得高中速複合(フルパス As String, 幅 As Integer, 高 As Integer) As Bitmap
        Try
            Dim imgc As New ImageConverter
            Using FS As System.IO.FileStream = System.IO.File.OpenRead(フルパス)
                Dim Gazo As Image = Image.FromStream(FS, False, False)
                '高速でのサムネイル獲得チェック
                Dim 設定 As Integer() = Gazo.PropertyIdList
                ' Looks for property ID 20507 in the file's metadata; the index found in
                ' PropertyIdList is then used on PropertyItems, and the property bytes are turned
                ' into a Bitmap by ImageConverter.
                Dim 結果 As Integer = Array.IndexOf(設定, 20507)
                ' Without that property, the work is handed to サムネイル取得中速, which reopens the file
                ' from the path.
                If 結果 = -1 Then
                    'ない時は中速コンボで
                    Return サムネイル取得中速(フルパス, 幅, 高)
                End If
                Dim PI As PropertyItem
                PI = Gazo.PropertyItems(結果)
                Dim Value As Byte() = CType(PI.Value, Byte())
                Dim Bmp As Bitmap = CType(imgc.ConvertFrom(Value), Bitmap)
                ' Resizes only when both sizes are positive; otherwise the stored thumbnail is
                ' returned at its own size.
                If 高 > 0 And 幅 > 0 Then
                    Bmp = New Bitmap(Bmp, 幅, 高)
                End If
                Return Bmp
            End Using
        Catch ex As Exception
            ' Any failure, such as an unreadable file or bytes that cannot be converted, returns
            ' Nothing, so callers must check for it.
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Same lookup as サムネイル取得高中速複合 but with no fallback: Nothing is returned when the property is
    ''' absent, and the default 0 sizes keep the stored size.
    ''' </summary>
    Function サムネイル取得高速(フルパス As String, Optional 幅 As Integer = 0, Optional 高 As Integer = 0) As Bitmap
        'ファイルから高速にサムネイル画像を取得する Exifデータのサムネ用
        Try
            Dim imgc As New ImageConverter
            Using FS As System.IO.FileStream = System.IO.File.OpenRead(フルパス)
                Dim Gazo As Image = Image.FromStream(FS, False, False)
                '高速でのサムネイル獲得チェック
                Dim 設定 As Integer() = Gazo.PropertyIdList
                Dim 結果 As Integer = Array.IndexOf(設定, 20507)
                If 結果 = -1 Then
                    'ない時はNothingで返す
                    Return Nothing
                End If
                Dim PI As PropertyItem
                PI = Gazo.PropertyItems(結果)
                Dim Value As Byte() = CType(PI.Value, Byte())
                Dim Bmp As Bitmap = CType(imgc.ConvertFrom(Value), Bitmap)
                If 高 > 0 And 幅 > 0 Then
                    Bmp = New Bitmap(Bmp, 幅, 高)
                End If
                Return Bmp
            End Using
        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    ''' <summary>
    ''' Abort callback that GetThumbnailImage requires; returning False never cancels.
    ''' </summary>
    Function dummy() As Boolean
        Return False
    End Function
    ''' <summary>
    ''' ファイルから中速でサムネイル画像を取得する
    ''' </summary>
    Function サムネイル取得中速(フルパス As String, 幅 As Integer, 高 As Integer) As Bitmap
        Try
            Using FS As System.IO.FileStream = System.IO.File.OpenRead(フルパス)
                Dim Gazo As Image = Image.FromStream(FS, False, False)
                '中速でのサムネイル獲得
                Dim imgthum As Image = Gazo.GetThumbnailImage(幅, 高, New Image.GetThumbnailImageAbort(AddressOf dummy), IntPtr.Zero)
                Dim Bmp As Bitmap = imgthum
                Return Bmp
            End Using
        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    Function コントラスト補正(bmp画像 As Bitmap, 指定値 As Integer) As Boolean
        '指定値の範囲はー100～100
        'はみ出すときは何もせずにリターン
        If 指定値 < -100 Or 指定値 > 100 Then Return False
        Dim tmpR As Double = 0
        '補正定数の算出
        Dim tmpa As Double = (100 + 指定値) / 100
        tmpa = tmpa * tmpa
        ' Locking as Format24bppRgb lets the loops treat each pixel as three bytes in B, G, R
        ' order whatever the bitmap's own format; the edits reach the bitmap only through the copy
        ' back and UnlockBits.
        Dim BoundsRectangle As New Rectangle(0, 0, bmp画像.Width, bmp画像.Height)
        'ビットマップが占めているメモリ上の領域をロック
        Dim bmpData As BitmapData =
            bmp画像.LockBits(BoundsRectangle,
                        ImageLockMode.ReadWrite,
                        PixelFormat.Format24bppRgb)
        '1ラインのデータ幅
        Dim stride As Integer = bmpData.Stride
        'ロックした領域の先頭アドレス
        Dim Scan0 As IntPtr = bmpData.Scan0
        '全ライン分のデータのbyte配列
        Dim bytes(stride * (bmp画像.Height) - 1) As Byte
        System.Runtime.InteropServices.Marshal.Copy(Scan0, bytes, 0, stride * (bmp画像.Height))
        'ビットマップの先頭から各ラインの末尾にある、
        'フォーマット合わせの無効データの数
        Dim nofdata As Integer = stride - bmp画像.Width * 3

        ' i walks the byte buffer and skips each row's padding; e.g. width 5 gives 15 data bytes
        ' in a 16-byte stride, so 1 byte is skipped.
        Dim i As Integer = 0
        '画像の高さ分、繰り返し
        For y As Integer = 0 To bmp画像.Height - 1
            '画像の幅分、繰り返し
            For x As Integer = 0 To bmp画像.Width - 1
                Dim B, G, R As Integer
                B = bytes(i)
                G = bytes(i + 1)
                ' Each channel is stretched around the midpoint 0.5; with gain 2.25, a value of
                ' 100 becomes 65.6 (stored 66) and 200 becomes 290.5, clipped to 255.
                R = bytes(i + 2)
                '赤算出
                tmpR = R / 255
                '補正値を引いて
                tmpR = tmpR - 0.5
                '補正定数をかけて
                tmpR = tmpR * tmpa
                '補正値を足して
                tmpR = tmpR + 0.5
                '255を掛けて
                tmpR = tmpR * 255
                ' Clamping keeps the value in Byte range before the assignment, which would
                ' otherwise overflow.
                If tmpR < 0 Then tmpR = 0
                If tmpR > 255 Then tmpR = 255
                bytes(i + 2) = tmpR
                tmpR = G / 255
                tmpR = tmpR - 0.5
                tmpR = tmpR * tmpa
                tmpR = tmpR + 0.5
                tmpR = tmpR * 255
                If tmpR < 0 Then tmpR = 0
                If tmpR > 255 Then tmpR = 255
                bytes(i + 1) = tmpR
                tmpR = B / 255
                tmpR = tmpR - 0.5
                tmpR = tmpR * tmpa
                tmpR = tmpR + 0.5
                tmpR = tmpR * 255
                If tmpR < 0 Then tmpR = 0
                If tmpR > 255 Then tmpR = 255
                bytes(i) = tmpR
                i = i + 3
            Next
            i = i + nofdata
        Next
        'ビットマップのロックを解除
        System.Runtime.InteropServices.Marshal.Copy(bytes, 0, Scan0, stride * (bmp画像.Height))
        bmp画像.UnlockBits(bmpData)
        Return True
    End Function

    ''' <summary>
    ''' Adds 指定値 to every B, G and R byte and clamps to 0..255; e.g. +50 turns 100 into 150 and 230
    ''' into 255. There is no range check, and it always returns True.
    ''' </summary>
    Function 明るさ補正(BMP画像 As Bitmap, 指定値 As Integer) As Boolean '指定値は-255～255
        Dim R As New Rectangle(0, 0, BMP画像.Width, BMP画像.Height)
        Dim BMPDATA As System.Drawing.Imaging.BitmapData = BMP画像.LockBits(R, Imaging.ImageLockMode.ReadWrite, _
        Imaging.PixelFormat.Format24bppRgb)
        Dim F As Integer = BMPDATA.Stride
        Dim A1 As IntPtr = BMPDATA.Scan0
        Dim BMPYTES(F * BMP画像.Height - 1) As Byte
        System.Runtime.InteropServices.Marshal.Copy(A1, BMPYTES, 0, F * BMP画像.Height)
        Dim E As Integer = F - BMP画像.Width * 3
        Dim B As Integer = 0
        Dim X As Integer = 0
        ' The inner loop runs over bytes rather than pixels because every channel gets the same
        ' offset; E then skips the row padding.
        Dim 横幅 As Integer = BMP画像.Width * 3
        For Y As Integer = 0 To BMP画像.Height - 1
            For Z As Integer = 0 To 横幅 - 1
                X = BMPYTES(B) + 指定値
                If X < 0 Then X = 0
                If X > 255 Then X = 255
                BMPYTES(B) = X
                B = B + 1
            Next
            B = B + E
        Next
        System.Runtime.InteropServices.Marshal.Copy(BMPYTES, 0, A1, F * BMP画像.Height)
        BMP画像.UnlockBits(BMPDATA)
        Return True
    End Function

End Module
