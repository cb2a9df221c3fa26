''' <summary>
''' Converts between screen and print positions, grid cells, dates and row fractions on a chart laid
''' out in panels, and holds the basic geometry tests behind hit testing. Pixel positions go to a
''' row or column index through the row and column lookups, which guess an index from the base row
''' height or day width and then scan from it. The snapping and date helpers build on those lookups,
''' and the coordinate builders run the other way, from a 日時クラス plus a row and fraction back to a
''' point. Several paths branch on 共有メモリ.マスターモードです, which switches column snapping to a per-column
''' day count.
''' </summary>
Module 座標


    ''' <summary>
    ''' Returns a strip 引厚 thick, centered on the left edge and covering the middle half of the
    ''' height; for (0,0,100,80) with 引厚 6 it gives (-3,20,6,40), with Single values rounded when
    ''' stored into the Integer Rectangle.
    ''' </summary>
    Public Function レクト取得左辺ブロック(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x = 引レクト.Left - 引厚 / 2
        Dim y As Single = 引レクト.Top + 引レクト.Height / 4
        Dim width = 引厚
        Dim height As Single = 引レクト.Height / 2
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    ''' <summary>
    ''' Upper half of the left-edge strip: it starts at the same quarter mark but is only a quarter
    ''' of the height tall.
    ''' </summary>
    Public Function レクト取得左辺ブロック上(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x = 引レクト.Left - 引厚 / 2
        Dim y As Single = 引レクト.Top + 引レクト.Height / 4
        Dim width = 引厚
        Dim height As Single = 引レクト.Height / 4
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    ''' <summary>
    ''' Lower half of the left-edge strip, running from mid-height down to the three-quarter mark.
    ''' </summary>
    Public Function レクト取得左辺ブロック下(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x = 引レクト.Left - 引厚 / 2
        Dim y As Single = 引レクト.Top + 引レクト.Height / 2
        Dim width = 引厚
        Dim height As Single = 引レクト.Height / 4
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    ''' <summary>
    ''' The same three strips as the left-edge ones, centered on Right instead of Left.
    ''' </summary>
    Public Function レクト取得右辺ブロック(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x = 引レクト.Right - 引厚 / 2
        Dim y As Single = 引レクト.Top + 引レクト.Height / 4
        Dim width = 引厚
        Dim height As Single = 引レクト.Height / 2
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    Public Function レクト取得右辺ブロック上(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x = 引レクト.Right - 引厚 / 2
        Dim y As Single = 引レクト.Top + 引レクト.Height / 4
        Dim width = 引厚
        Dim height As Single = 引レクト.Height / 4
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    Public Function レクト取得右辺ブロック下(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x = 引レクト.Right - 引厚 / 2
        Dim y As Single = 引レクト.Top + 引レクト.Height / 2
        Dim width = 引厚
        Dim height As Single = 引レクト.Height / 4
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    ''' <summary>
    ''' Horizontal strip centered on the bottom edge, spanning the middle half of the width; the two
    ''' variants below split it at mid-width into left and right quarters.
    ''' </summary>
    Public Function レクト取得下辺ブロック(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x As Single = 引レクト.Left + 引レクト.Width / 4
        Dim y = 引レクト.Bottom - 引厚 / 2
        Dim width As Single = 引レクト.Width / 2
        Dim height = 引厚
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    Public Function レクト取得下辺ブロック左(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x As Single = 引レクト.Left + 引レクト.Width / 4
        Dim y = 引レクト.Bottom - 引厚 / 2
        Dim width As Single = 引レクト.Width / 4
        Dim height = 引厚
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    Public Function レクト取得下辺ブロック右(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x As Single = 引レクト.Left + 引レクト.Width / 2
        Dim y = 引レクト.Bottom - 引厚 / 2
        Dim width As Single = 引レクト.Width / 4
        Dim height = 引厚
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    ''' <summary>
    ''' The same horizontal strips as the bottom-edge ones, centered on Top instead.
    ''' </summary>
    Public Function レクト取得上辺ブロック(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x As Single = 引レクト.Left + 引レクト.Width / 4
        Dim y = 引レクト.Top - 引厚 / 2
        Dim width As Single = 引レクト.Width / 2
        Dim height = 引厚
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    Public Function レクト取得上辺ブロック左(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x As Single = 引レクト.Left + 引レクト.Width / 4
        Dim y = 引レクト.Top - 引厚 / 2
        Dim width As Single = 引レクト.Width / 4
        Dim height = 引厚
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function
    Public Function レクト取得上辺ブロック右(引レクト As Rectangle, 引厚 As Single) As Rectangle
        Dim x As Single = 引レクト.Left + 引レクト.Width / 2
        Dim y = 引レクト.Top - 引厚 / 2
        Dim width As Single = 引レクト.Width / 4
        Dim height = 引厚
        Dim r = New Rectangle(x, y, width, height)
        Return r
    End Function

    ''' <summary>
    ''' Each Single component is converted to Integer separately by rounding, not truncating.
    ''' </summary>
    Public Function レクト取得F2P(引レクト As RectangleF) As Rectangle
        Dim r = New Rectangle(引レクト.Left, 引レクト.Top, 引レクト.Width, 引レクト.Height)
        Return r
    End Function

    ''' <summary>
    ''' Signs of the two cross products tell which side of the infinite line through p1 and p2 each
    ''' of p3 and p4 lies on; the segment p3–p4 hits the line unless both are strictly on the same
    ''' side.
    ''' </summary>
    Public Function 判定直線と線分交差しています(p1 As PointF, p2 As PointF, p3 As PointF, p4 As PointF) As Boolean
        Dim 判定 = (p1.X - p2.X) * (p3.Y - p1.Y) + (p1.Y - p2.Y) * (p1.X - p3.X)
        Dim 判定2 = (p1.X - p2.X) * (p4.Y - p1.Y) + (p1.Y - p2.Y) * (p1.X - p4.X)
        ' A product of zero (an end point on the line) counts as crossing.
        If (判定 * 判定2) > 0 Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>線分が別の線分と交差しているかどうか</summary>
    Public Function 判定線分と線分交差しています(p1 As PointF, p2 As PointF, p3 As PointF, p4 As PointF) As Boolean
        ' Applies the side test both ways: p3 and p4 must straddle line p1–p2, and p1 and p2 must
        ' straddle line p3–p4.
        Dim 判定1 = (p1.X - p2.X) * (p3.Y - p1.Y) + (p1.Y - p2.Y) * (p1.X - p3.X)
        Dim 判定2 = (p1.X - p2.X) * (p4.Y - p1.Y) + (p1.Y - p2.Y) * (p1.X - p4.X)
        ' The strict < 0 means touching or collinear segments return False.
        If (判定1 * 判定2) < 0 Then
            Dim 判定3 = (p3.X - p4.X) * (p1.Y - p3.Y) + (p3.Y - p4.Y) * (p3.X - p1.X)
            Dim 判定4 = (p3.X - p4.X) * (p2.Y - p3.Y) + (p3.Y - p4.Y) * (p3.X - p2.X)
            If (判定3 * 判定4) < 0 Then
                Return True
            End If

        End If
        Return False
    End Function

    ''' <summary>
    ''' Subtracts the base point from each axis; 絶対座標取得 below adds it back, so the two are inverses.
    ''' </summary>
    Function 相対座標取得(絶対座標 As Point, 基点 As Point) As PointF
        Dim x = 絶対座標.X
        Dim y = 絶対座標.Y
        Dim X2 = 基点.X
        Dim Y2 = 基点.Y
        Dim ret = New PointF(x - X2, y - Y2)
        Return ret
    End Function
    Function 絶対座標取得(相対座標 As Point, 基点 As Point) As PointF
        Dim x = 相対座標.X
        Dim y = 相対座標.Y
        Dim X2 = 基点.X
        Dim Y2 = 基点.Y
        Dim ret = New PointF(x + X2, y + Y2)
        Return ret
    End Function
    Function 相対座標F取得(絶対座標 As PointF, 基点 As PointF) As PointF
        ' The subtraction is done in Decimal and the results are narrowed back to Single when the
        ' PointF is built.
        Dim x = CDec(絶対座標.X)
        Dim y = CDec(絶対座標.Y)
        Dim X2 = CDec(基点.X)
        Dim Y2 = CDec(基点.Y)
        Dim ret = New PointF(x - X2, y - Y2)
        Return ret
    End Function
    Function 絶対座標F取得(相対座標 As PointF, 基点 As PointF) As PointF
        Dim x = CDec(相対座標.X)
        Dim y = CDec(相対座標.Y)
        Dim X2 = CDec(基点.X)
        Dim Y2 = CDec(基点.Y)
        Dim ret = New PointF(x + X2, y + Y2)
        Return ret
    End Function



    ''' <summary>
    ''' Snaps a drawing point to a row and column subdivision, or returns p untouched when shape
    ''' snapping is off in ポプリ設定.
    ''' </summary>
    Public Function 取得セル座標_図形丸め(p As Point, ByRef 引親父 As 親父クラス) As Point
        If 引親父.ポプリ設定.スナップ図形分割する = False Then
            Return p
        End If

        ' In master mode the column is snapped by the day-based 取得_丸め列X instead of the
        ' shape-division rule.
        If 共有メモリ.マスターモードです = True Then
            Dim x = 取得_図形丸め行Y(p.Y, 引親父)
            Dim y = 取得_丸め列X(p.X, 引親父)
            ' x holds the snapped Y and y the snapped X, so Point(y, x) puts them back in X, Y
            ' order.
            Return New Point(y, x)
        Else

            Dim x = 取得_図形丸め行Y(p.Y, 引親父)
            Dim y = 取得_図形丸め列X(p.X, 引親父)

            Return New Point(y, x)
        End If
    End Function

    ''' <summary>
    ''' Snaps both axes the schedule way: the row to a fixed drawing height inside the row, the
    ''' column by 取得_丸め列X.
    ''' </summary>
    Public Function 取得セル座標_工程丸め(p As Point, ByRef 引親父 As 親父クラス) As Point
        Dim x = 取得_丸め行Y(p.Y, 引親父)
        Dim y = 取得_丸め列X(p.X, 引親父)

        Return New Point(y, x)
    End Function

    ''' <summary>
    ''' Negative y is clamped to 0 before the lower-panel row lookup.
    ''' </summary>
    Public Function 取得_図形丸め行Y(y As Integer, ByRef 引親父 As 親父クラス) As Integer


        If y < 0 Then
            y = 0
        End If


        '座標から行と列を取得
        Dim 行 = 行取得_座標から_下パネル(y, 引親父)

        Dim 高さP = 引親父.工程要素くん.下行リスト(行).画面高P
        Dim 最上段Y = 引親父.工程要素くん.下行リスト(行).画面上P
        Dim 上からの距離座標 = y - 最上段Y
        ' Fraction of the row already passed, e.g. y 105 in a row at 90 with height 30 gives 0.5.
        Dim 上からの距離小数 As Single = 上からの距離座標 / 高さP


        Dim スナップ数 = 引親父.ポプリ設定.スナップ分割数ヨコ割

        ' 計算.取得小数丸め rounds the fraction with the horizontal-division count; scaling by the row
        ' height and adding the row top turns it back into a pixel Y.
        Dim 丸めた距離 = 計算.取得小数丸め(上からの距離小数, スナップ数) * 高さP
        Dim 戻り = 丸めた距離 + 最上段Y

        Return CType(戻り, Integer)




    End Function

    ''' <summary>
    ''' Converts a pixel distance X into day units, rounded to steps of 1/スナップ数 when snapping is on.
    ''' </summary>
    Public Function 取得_図形丸め列X相対(X As Integer, スナップする As Boolean, スナップ数 As Integer) As Single
        If スナップする = False Then
            ' Without snapping the plain ratio to the base screen day width is returned.
            Dim wer = CType(X / 共有メモリ.基本日幅画面用, Single)
            Return wer
        End If

        Dim 正式な幅 = CType(共有メモリ.基本日幅画面用, Single)

        Dim 左からの距離座標整数_4 = CType(宣言.丸め_切り捨て(CType(X / 正式な幅, Decimal), 0), Integer)
        Dim 左からの距離座標 As Single = X - 左からの距離座標整数_4 * 正式な幅
        Dim 左からの距離小数 As Single = 左からの距離座標 / 正式な幅


        Dim スナップ数2 As Integer = スナップ数


        ' With width 20, スナップ数 4 and X 27: 27*4/20 = 5.4, CInt gives 5, and 5/4 = 1.25 days; CInt
        ' rounds exact halves to the even number.
        Dim 丸めた距離2 = CInt(X * スナップ数2 / 正式な幅)
        Dim 戻り2 = 丸めた距離2 / スナップ数2

        Return 戻り2
    End Function
    ''' <summary>
    ''' Row counterpart of the method above, measuring in base screen row heights.
    ''' </summary>
    Public Function 取得_図形丸め行Y相対(y As Integer, スナップする As Boolean, スナップ数 As Integer) As Single
        If スナップする = False Then
            Dim wer = CType(y / 共有メモリ.基本行高画面用, Single)
            Return wer
        End If

        Dim 正式な高さ = CType(共有メモリ.基本行高画面用, Single)

        Dim 上からの距離座標整数_4 = CType(宣言.丸め_切り捨て(CType(y / 正式な高さ, Decimal), 0), Integer)
        Dim 上からの距離座標 As Single = y - 上からの距離座標整数_4
        Dim 上からの距離小数 As Single = 上からの距離座標 / 正式な高さ


        Dim スナップ数2 As Integer = スナップ数

        Dim 丸めた距離2 = CInt(y * スナップ数2 / 正式な高さ)
        Dim 戻り2 = 丸めた距離2 / スナップ数2
        Return 戻り2
    End Function

    '工程表残す
    Public Function 取得_丸め行Y(y As Integer, ByRef 引親父 As 親父クラス) As Integer
        If y < 0 Then
            y = 0
        End If


        '座標から行と列を取得
        Dim 行 = 行取得_座標から_下パネル(y, 引親父)

        ' Where y falls inside the row does not matter: the result is always row top plus 行内の作図位置
        ' of its height, e.g. top 100, height 30, position 0.5 gives 115.
        Dim 最上段Top = 引親父.工程要素くん.下行リスト(行).画面上P + CType(引親父.工程要素くん.下行リスト(行).画面高P * 引親父.アプリ設定.行内の作図位置, Integer)

        Return 最上段Top

    End Function

    '工程表残す
    Public Function 取得_図形丸め列X(X As Integer, ByRef 引親父 As 親父クラス) As Integer
        If X < 0 Then
            X = 0
        End If


        '座標から行と列を取得
        Dim 列 = 列取得_座標から_中パネル(X, 引親父)

        ' Column counterpart of 取得_図形丸め行Y, using the vertical-division count from ポプリ設定.
        Dim ゴリ幅P = 引親父.工程要素くん.中列リスト(列).画面幅P
        Dim 最左列Left = 引親父.工程要素くん.中列リスト(列).画面左P
        Dim 左からの距離座標 = X - 最左列Left
        Dim 左からの距離小数 As Single = 左からの距離座標 / ゴリ幅P


        'タテ割数
        Dim スナップ数 = 引親父.ポプリ設定.スナップ分割数タテ割

        Dim 丸めた距離 = 計算.取得小数丸め(左からの距離小数, スナップ数) * ゴリ幅P
        Dim 戻り = 丸めた距離 + 最左列Left

        Return CType(戻り, Integer)
    End Function


    ''' <summary>
    ''' Snaps X within its middle-panel column; the result is a column-relative offset added to that
    ''' column's left.
    ''' </summary>
    Public Function 取得_丸め列X(X As Integer, ByRef 引親父 As 親父クラス) As Integer
        If X < 0 Then
            X = 0
        End If


        '座標から行と列を取得
        Dim 列 = 列取得_座標から_中パネル(X, 引親父)


        Dim あああ = 引親父.工程要素くん.中列リスト(列)
        Dim ゴリ幅P = あああ.画面幅P
        Dim 最左列Left = あああ.画面左P
        Dim 左からの距離座標 As Single = X - 最左列Left
        Dim 左からの距離小数 As Single = 左からの距離座標 / ゴリ幅P

        ' In master mode the column's own 所有日数 is the number of snap steps, so each day in a
        ' multi-day column is a step.
        If 共有メモリ.マスターモードです = True Then
            Dim スナップ数 = CType(あああ.所有日数, Integer)

            Dim 丸めた距離 = 計算.取得小数丸め(左からの距離小数, スナップ数) * ゴリ幅P
            Dim 戻り = 丸めた距離 + 最左列Left
            Return CType(戻り, Integer)


        End If


        'タテ割数
        Dim スナップ数2 = 引親父.ポプリ設定.日分割数_工程
        Dim 丸めた距離2 As Single

        ' With 日分割数_工程 of 2 the column snaps to its start, midpoint or end; any other value snaps
        ' only to start or end.
        Select Case スナップ数2
            Case 2


                ' Example: left 200, width 20, X 207 gives fraction 0.35, which lands in the
                ' middle band, so the result is 200 + 10 = 210.
                Select Case True
                    Case 左からの距離小数 < 0.25
                        丸めた距離2 = 0
                    Case 0.25 <= 左からの距離小数 And 左からの距離小数 < 0.75
                        丸めた距離2 = CInt(ゴリ幅P / 2)
                    Case 0.75 <= 左からの距離小数
                        丸めた距離2 = ゴリ幅P

                End Select
            ' Fractions at or past 0.5 go to the full width, the same pixel as the next column's
            ' left when columns abut.
            Case Else
                Select Case True
                    Case 左からの距離小数 < 0.5
                        丸めた距離2 = 0
                    Case 0.5 <= 左からの距離小数
                        丸めた距離2 = ゴリ幅P

                End Select


        End Select


        Dim 戻り2 = 丸めた距離2 + 最左列Left
        Return CType(戻り2, Integer)
    End Function

    ''' <summary>
    ''' Returns row index plus position inside it, e.g. row 3 with top 90, height 30 and y 105 gives
    ''' 3.5.
    ''' </summary>
    Public Function 取得行小数_丸めてない(y As Integer, ByRef 引親父 As 親父クラス) As Single
        If y < 0 Then
            y = 0
        End If

        Dim 行 = 行取得_座標から_下パネル(y, 引親父)

        Dim 高さP = 引親父.工程要素くん.下行リスト(行).画面高P
        Dim 最上段Y = 引親父.工程要素くん.下行リスト(行).画面上P
        Dim 上からの距離座標 = y - 最上段Y
        Dim 上からの距離小数 As Single = 上からの距離座標 / 高さP

        Return 上からの距離小数 + 行
    End Function

    ''' <summary>
    ''' Same calculation as above but returns only the in-row fraction, without the row index.
    ''' </summary>
    Public Function 取得行_小数(y As Integer, ByRef 引親父 As 親父クラス) As Single
        If y < 0 Then
            y = 0
        End If

        Dim 行 = 行取得_座標から_下パネル(y, 引親父)

        Dim 高さP = 引親父.工程要素くん.下行リスト(行).画面高P
        Dim 最上段Y = 引親父.工程要素くん.下行リスト(行).画面上P
        Dim 上からの距離座標 = y - 最上段Y
        Dim 上からの距離小数 As Single = 上からの距離座標 / 高さP

        Return 上からの距離小数
    End Function


    ''' <summary>
    ''' Turns X into the column's start date plus a fractional day, without snapping.
    ''' </summary>
    Public Function 取得日時_小数(x As Integer, ByRef 引親父 As 親父クラス) As 日時クラス
        '1日の座標をさだめる
        Dim 列 = 列取得_座標から_中パネル(x, 引親父)
        Dim ぶりC = 引親父.工程要素くん.中列リスト(列)

        Dim Width = ぶりC.画面幅P
        Dim Left = ぶりC.画面左P
        Dim 返す日付 = 拡張.深コピ(引親父.工程要素くん.中列リスト(列).起算日)
        ' Master mode advances the copied date by the fraction times the column's day count
        ' instead of storing a remainder.
        If 共有メモリ.マスターモードです = True Then

            ' The offset is rounded by 宣言.丸め_偶数丸め to two decimals and then cast to Integer.
            Dim 左からの距離座標4 = CType(宣言.丸め_偶数丸め(CType(x - Left, Decimal), 2), Integer)
            Dim 左からの距離小数3 As Single = 左からの距離座標4 / Width
            Dim 日数 = CType(ぶりC.所有日数, Integer)
            返す日付.俺指定日進む(左からの距離小数3 * 日数)
            Return 返す日付


        End If

        ' Outside master mode the date stays at the column start and the fraction of the column
        ' goes into 余り.
        Dim 左からの距離座標 = CType(宣言.丸め_偶数丸め(CType(x - Left, Decimal), 2), Integer)
        Dim 左からの距離小数 As Single = 左からの距離座標 / Width

        返す日付.余り = 左からの距離小数


        Return 返す日付

    End Function

    ''' <summary>
    ''' Like 取得日時_小数 but snaps to whole days in master mode and to half days otherwise.
    ''' </summary>
    Public Function 取得日時_丸め(x As Integer, ByRef 引親父 As 親父クラス) As 日時クラス
        '1日の座標をさだめる
        Dim 列 = 列取得_座標から_中パネル(x, 引親父)
        Dim ゴリC = 引親父.工程要素くん.中列リスト(列)
        Dim Width = ゴリC.画面幅P
        Dim Left = ゴリC.画面左P
        Dim 左からの距離座標 = x - Left
        Dim 左からの距離小数 As Single = 左からの距離座標 / Width

        If 共有メモリ.マスターモードです = True Then
            Dim 日数 = CType(ゴリC.所有日数, Integer)
            Dim 返す日付 As 日時クラス = 拡張.深コピ(ゴリC.起算日)
            ' The snapped fraction times the day count is cast to a whole number of days to
            ' advance.
            Dim ugr = 計算.取得小数丸め_マスター(左からの距離小数, 日数)
            Dim dc = CType(ugr * 日数, Integer)

            返す日付.俺指定日進む(dc)

            Return 返す日付

        End If
        Dim 返す日付2 As 日時クラス = 拡張.深コピ(引親父.工程要素くん.中列リスト(列).起算日)


        ' Below 0.25 snaps to the column start, 0.25 up to 0.75 to the half day, and 0.75 or more
        ' to the next day with 余り 0.
        Select Case True

            Case 左からの距離小数 < 0.25
                返す日付2.余り = 0
            Case 0.25 <= 左からの距離小数 And 左からの距離小数 < 0.75

                返す日付2.余り = 0.5
            Case 0.75 <= 左からの距離小数
                返す日付2 = 返す日付2.取得_終点日_日距離加算(1)
                返す日付2.余り = 0

        End Select

        Return 返す日付2
    End Function

    ''' <summary>
    ''' Returns the start date of the column under x; unlike the two methods above no 拡張.深コピ is
    ''' taken.
    ''' </summary>
    Public Function 取得日時_セル(x As Integer, ByRef 引親父 As 親父クラス) As 日時クラス

        Dim 列 = 列取得_座標から_中パネル(x, 引親父)
        Dim 返す日付3 As 日時クラス = 引親父.工程要素くん.中列リスト(列).起算日

        Return 返す日付3
    End Function

    ''' <summary>
    ''' True when the probe is within 4 pixels of the segment from 点1 to 点2.
    ''' </summary>
    Public Function 判定_直線に近い(調査点 As PointF, 点1 As PointF, 点2 As PointF) As Boolean
        Dim 判定閾値 = 4
        Dim 調査x = 調査点.X
        Dim 調査y = 調査点.Y
        Dim 点1x = 点1.X
        Dim 点1y = 点1.Y
        Dim 点2x = 点2.X
        Dim 点2y = 点2.Y

        Dim x As Single
        Dim y As Single
        Dim x1 As Single
        Dim y1 As Single


        If 点1x < 点2x Then
            x = 点1x
            x1 = 点2x
        Else
            x = 点2x
            x1 = 点1x
        End If
        If 点1y < 点2y Then
            y = 点1y
            y1 = 点2y
        Else
            y = 点2y
            y1 = 点1y
        End If


        ' Quick reject: the probe must lie inside the segment's bounding box grown by the
        ' threshold on every side.
        If 調査x < x - 判定閾値 Then
            Return False
        End If
        If x1 + 判定閾値 < 調査x Then
            Return False
        End If
        If 調査y < y - 判定閾値 Then
            Return False
        End If
        If y1 + 判定閾値 < 調査y Then
            Return False
        End If

        ' A vertical segment has no slope, so passing the box test is enough.
        If 点2x - 点1x = 0 Then
            If 調査x < x - 判定閾値 Then
                Return False
            End If
            If x1 + 判定閾値 < 調査x Then
                Return False
            End If
            Return True
        End If


        ' Writes the line as a·x − y + c = 0; c = (x2·y1 − x1·y2)/(x2 − x1) is the y-intercept of
        ' the line through both points.
        Dim a = (点2y - 点1y) / (点2x - 点1x)
        Dim b As Single = -1
        Dim c = (点2x * 点1y - 点1x * 点2y) / (点2x - 点1x)


        ' Point-to-line distance |a·x + b·y + c| / √(a² + b²); for points (0,0),(10,10) and probe
        ' (5,8) it is 3/√2 ≈ 2.1, under 4.
        Dim 距離 As Single = Math.Abs((a * 調査x + b * 調査y + c) / Math.Pow(a * a + b * b, 0.5))
        If 距離 < 判定閾値 Then
            Return True
        End If
        Return False


    End Function

    ''' <summary>
    ''' Returns the 布袋ID of the entry in 共有メモリ.ノンシリ範囲内布袋リスト containing (x, y), or -1 when the list
    ''' is empty or nothing matches.
    ''' </summary>
    Public Function ヒットテスト_取得id(x As Integer, y As Integer, ByRef 引親父 As 親父クラス) As Integer

        Dim 列は = 共有メモリ.ノンシリ範囲内布袋リスト.Count
        If 列は = 0 Then
            Return -1
        End If
        Dim 最大値は = 列は - 1
        ' Searching from the last index down means the entry with the highest index wins when
        ' several contain the point.
        For i = 最大値は To 0 Step -1
            Dim 布 = 共有メモリ.ノンシリ範囲内布袋リスト(i)
            Dim 入って = 布.判定_入ってます(x, y)
            If 入って = True Then
                Return 布.布袋ID

            End If
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Picks the column and row lookups for the panel given by どれ; a panel value not listed returns
    ''' (-1, -1).
    ''' </summary>
    Public Function ヒットテスト(x As Integer, y As Integer, どれ As 宣言.種どのDGV, ByRef 引親父 As 親父クラス) As 行列番号クラス
        Dim 行 As Integer = -1
        Dim 列 As Integer = -1
        Select Case どれ
            Case 宣言.種どのDGV.中上
                列 = 列取得_座標から_中パネル(x, 引親父)
                行 = 行取得_座標から_上パネル(y, 引親父)
                Dim 返す As New 行列番号クラス(列, 行)
                Return 返す

            Case 宣言.種どのDGV.中下
                列 = 列取得_座標から_中パネル(x, 引親父)
                行 = 行取得_座標から_下パネル(y, 引親父)
                Dim 返す = New 行列番号クラス(列, 行)
                Return 返す

            Case 宣言.種どのDGV.左下
                列 = 列取得_座標から_左パネル(x, 引親父)
                行 = 行取得_座標から_下パネル(y, 引親父)
                Dim 返す = New 行列番号クラス(列, 行)
                Return 返す

            Case 宣言.種どのDGV.右下
                列 = 列取得_座標から_右パネル(x, 引親父)
                行 = 行取得_座標から_下パネル(y, 引親父)
                Dim 返す = New 行列番号クラス(列, 行)
                Return 返す

        End Select

        ' Only reached for an unlisted panel value, with both indexes still -1.
        Dim 返す2 = New 行列番号クラス(列, 行)
        Return 返す2
    End Function

    '工程表残す
    Public Function 列取得_座標から_左パネル(レフト As Integer, ByRef 引親父 As 親父クラス) As Integer
        Dim 列は As Integer = 引親父.工程要素くん.左列リスト.Count - 1
        For i = 0 To 列は
            Dim 列 = 引親父.工程要素くん.左列リスト(i)
            ' Ranges are half-open, so a coordinate on a shared border belongs to the column on
            ' its right; -1 means no column matched.
            If (列.画面左P <= レフト And レフト < 列.画面右P) Then
                Return i
            End If
        Next
        Return -1
    End Function

    '工程表残す
    Public Function 列取得_座標から_右パネル(レフト As Integer, ByRef 引親父 As 親父クラス) As Integer
        Dim 列は As Integer = 引親父.工程要素くん.右列リスト.Count - 1
        For i = 0 To 列は
            Dim 列 = 引親父.工程要素くん.右列リスト(i)
            If (列.画面左P <= レフト And レフト < 列.画面右P) Then
                Return i
            End If
        Next
        Return -1
    End Function

    '工程表残す
    Public Function 列取得_座標から_中パネル(レフト As Integer, ByRef 引親父 As 親父クラス) As Integer
        Dim 列は = 引親父.工程要素くん.中列リスト.Count - 1
        Dim 中パネル幅P = 引親父.工程要素くん.中列リスト(列は).画面右P
        ' Clamping keeps x within 0 and one pixel left of the last column's right edge before the
        ' lookup.
        If レフト < 0 Then
            レフト = 0
        End If

        If レフト > 中パネル幅P - 1 Then
            レフト = 中パネル幅P - 1
        End If

        ' Master-mode columns can differ in width, so a plain scan from the first column is used.
        If 共有メモリ.マスターモードです = True Then
            Dim 列は4 As Integer = 引親父.工程要素くん.中列リスト.Count - 1
            For i = 0 To 列は4
                Dim 中列4 = 引親父.工程要素くん.中列リスト(i)
                If (中列4.画面左P <= レフト And レフト < 中列4.画面右P) Then
                    Return i
                End If
            Next
        Else
            ' Otherwise the index is guessed as floor(x / base day width), e.g. width 20 and x 45
            ' guess column 2, which is accepted at once if it spans 40–60.
            Dim 整数所属x = CType(標準.丸め_切り捨て(レフト / 共有メモリ.基本日幅画面用, 0), Integer)

            If 引親父.工程要素くん.中列リスト(整数所属x).画面左P <= レフト And レフト < 引親父.工程要素くん.中列リスト(整数所属x).画面右P Then

                Return 整数所属x
            End If

            ' If the guessed column starts at or after x the scan walks left, and if it ends at or
            ' before x it walks right.
            If 引親父.工程要素くん.中列リスト(整数所属x).画面左P >= レフト Then

                For i = 整数所属x To 0 Step -1
                    If 引親父.工程要素くん.中列リスト(i).画面左P <= レフト And レフト < 引親父.工程要素くん.中列リスト(i).画面右P Then
                        Return i
                    End If
                Next

            ElseIf 引親父.工程要素くん.中列リスト(整数所属x).画面右P <= レフト Then
                For i = 整数所属x To 引親父.工程要素くん.中列リスト.Count - 1
                    If 引親父.工程要素くん.中列リスト(i).画面左P <= レフト And レフト < 引親父.工程要素くん.中列リスト(i).画面右P Then
                        Return i
                    End If
                Next

            End If
            ' -1 is returned when neither scan finds a column containing x.
            Return -1
        End If
        Return -1
    End Function

    '工程表残す
    Public Function 行取得_座標から_上パネル(トップ As Integer, ByRef 引親父 As 親父クラス) As Integer
        ' The guess divides the lower panel's total height by the upper row count to get an
        ' average row height; unlike the lower-panel lookup, トップ is not clamped first.
        Dim 行は = 引親父.工程要素くん.下行リスト.Count - 1
        Dim H = 引親父.工程要素くん.下行リスト(行は).画面下P

        Dim p As Single = H / 引親父.工程要素くん.上行リスト.Count

        Dim 整数所属x = CType(標準.丸め_切り捨て(トップ / p, 0), Integer)

        If 引親父.工程要素くん.上行リスト(整数所属x).画面上P <= トップ And トップ < 引親父.工程要素くん.上行リスト(整数所属x).画面下P Then

            Return 整数所属x
        End If

        If 引親父.工程要素くん.上行リスト(整数所属x).画面上P >= トップ Then

            For i = 整数所属x To 0 Step -1
                If 引親父.工程要素くん.上行リスト(i).画面上P <= トップ And トップ < 引親父.工程要素くん.上行リスト(i).画面下P Then
                    Return i
                End If
            Next

        ElseIf 引親父.工程要素くん.上行リスト(整数所属x).画面下P <= トップ Then
            For i = 整数所属x To 引親父.工程要素くん.上行リスト.Count - 1
                If 引親父.工程要素くん.上行リスト(i).画面上P <= トップ And トップ < 引親父.工程要素くん.上行リスト(i).画面下P Then
                    Return i
                End If
            Next

        End If
        Return -1
    End Function

    ''' <summary>
    ''' Both corners go through RectangleF.Contains, which excludes the right and bottom edges, so
    ''' (2,2,8,8) inside (0,0,10,10) returns False because (10,10) is not contained.
    ''' </summary>
    Friend Function 判定_レクトに内包する(大レクト As RectangleF, 小レクト As RectangleF) As Boolean
        '大レクトが小レクトを包含しているか？
        Dim 小ロケ As New PointF(小レクト.X, 小レクト.Y)
        Dim 小D As New PointF(小レクト.Right, 小レクト.Bottom)
        If 大レクト.Contains(小ロケ) = False Then
            Return False
        End If

        If 大レクト.Contains(小D) = False Then
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' RectangleF.IntersectsWith uses strict comparisons, so rectangles that only share an edge do
    ''' not count as touching.
    ''' </summary>
    Friend Function 判定_レクトにかする(左レクト As RectangleF, 右レクト As RectangleF) As Boolean
        Dim R = 左レクト.IntersectsWith(右レクト)
        If R = True Then
            Return True
        End If
        Return False
    End Function

    '工程表残す
    Public Function 行取得_座標から_下パネル(トップ As Integer, ByRef 引親父 As 親父クラス) As Integer


        ' The last row's bottom is the panel height, used both for clamping and to get the average
        ' row height for the first guess.
        Dim 行は = 引親父.工程要素くん.下行リスト.Count - 1
        Dim 高さP = 引親父.工程要素くん.下行リスト(行は).画面下P

        If トップ < 0 Then
            トップ = 0
        End If
        ' Clamping keeps the lookup inside the rows, so an in-range row index is the expected
        ' result.
        If トップ > 高さP - 1 Then
            トップ = 高さP - 1
        End If

        ' Average row height; the guessed index is floor(トップ / p), refined by the same up or down
        ' scan as the column lookup.
        Dim p As Single = 高さP / 引親父.工程要素くん.下行リスト.Count

        Dim 整数所属x = CType(標準.丸め_切り捨て(トップ / p, 0), Integer)

        If 引親父.工程要素くん.下行リスト(整数所属x).画面上P <= トップ And トップ < 引親父.工程要素くん.下行リスト(整数所属x).画面下P Then

            Return 整数所属x
        End If

        If 引親父.工程要素くん.下行リスト(整数所属x).画面上P >= トップ Then

            For i = 整数所属x To 0 Step -1
                If 引親父.工程要素くん.下行リスト(i).画面上P <= トップ And トップ < 引親父.工程要素くん.下行リスト(i).画面下P Then
                    Return i
                End If
            Next

        ElseIf 引親父.工程要素くん.下行リスト(整数所属x).画面下P <= トップ Then
            For i = 整数所属x To 引親父.工程要素くん.下行リスト.Count - 1
                If 引親父.工程要素くん.下行リスト(i).画面上P <= トップ And トップ < 引親父.工程要素くん.下行リスト(i).画面下P Then
                    Return i
                End If
            Next

        End If
        Return -1
    End Function


    ''' <summary>
    ''' Each field is converted to Integer separately with rounding to nearest, halves to even (2.5
    ''' gives 2, 3.5 gives 4), not truncation.
    ''' </summary>
    Friend Function 丸めエフtoアイレクト(エフレクト As RectangleF) As Rectangle
        Dim L = CType(エフレクト.Left, Integer)
        Dim T = CType(エフレクト.Top, Integer)
        Dim W = CType(エフレクト.Width, Integer)
        Dim H = CType(エフレクト.Height, Integer)
        Dim アイ段P = New Rectangle(L, T, W, H)
        Return アイ段P

    End Function

    ''' <summary>
    ''' Same rounding per axis as 丸めエフtoアイレクト.
    ''' </summary>
    Friend Function 丸めエフtoアイ(F座標 As PointF) As Point
        Dim X = CType(F座標.X, Integer)
        Dim Y = CType(F座標.Y, Integer)
        Dim Point = New Point(X, Y)
        Return Point

    End Function

    ''' <summary>
    ''' Builds a cell's screen rectangle from the same column and row lists that ヒットテスト pairs for
    ''' each panel.
    ''' </summary>
    Friend Function セルレクト取得(仮セル As 行列番号クラス, どのDGV As 宣言.種どのDGV, ByRef 引親父 As 親父クラス) As Rectangle
        Dim 行 = 仮セル.行
        Dim 列 = 仮セル.列

        Dim L2 As Integer
        Dim T2 As Integer
        Dim W2 As Integer
        Dim H2 As Integer
        ' A panel value not listed leaves all four parts at 0, giving an empty rectangle at the
        ' origin.
        Select Case どのDGV
            Case 宣言.種どのDGV.中上

                L2 = 引親父.工程要素くん.中列リスト(列).画面左P
                W2 = 引親父.工程要素くん.中列リスト(列).画面幅P
                T2 = 引親父.工程要素くん.上行リスト(行).画面上P
                H2 = 引親父.工程要素くん.上行リスト(行).画面高P

            Case 宣言.種どのDGV.中下

                L2 = 引親父.工程要素くん.中列リスト(列).画面左P
                W2 = 引親父.工程要素くん.中列リスト(列).画面幅P
                T2 = 引親父.工程要素くん.下行リスト(行).画面上P
                H2 = 引親父.工程要素くん.下行リスト(行).画面高P

            Case 宣言.種どのDGV.左下

                L2 = 引親父.工程要素くん.左列リスト(列).画面左P
                W2 = 引親父.工程要素くん.左列リスト(列).画面幅P
                T2 = 引親父.工程要素くん.下行リスト(行).画面上P
                H2 = 引親父.工程要素くん.下行リスト(行).画面高P

            Case 宣言.種どのDGV.右下

                L2 = 引親父.工程要素くん.右列リスト(列).画面左P
                W2 = 引親父.工程要素くん.右列リスト(列).画面幅P
                T2 = 引親父.工程要素くん.下行リスト(行).画面上P
                H2 = 引親父.工程要素くん.下行リスト(行).画面高P
        End Select


        Dim 返す = New Rectangle(L2, T2, W2, H2)
        Return 返す
    End Function

    ''' <summary>
    ''' Only the X part is used, so any in-range row works; row 1 with fraction 0 is passed and the
    ''' drawing offset is added.
    ''' </summary>
    Public Function 座標X取得_デート(デート As DateTime, ByRef 引親父 As 親父クラス, 印刷です As Boolean) As Single
        Dim 日時 = New 日時クラス(デート)
        If 印刷です Then
            Return 印刷座標取得_共通(日時, 1, 0, 引親父, False).X
        Else
            Return 画面座標取得_共通(日時, 1, 0, 引親父, False).X
        End If
    End Function

    ''' <summary>
    ''' Converts a date plus row and in-row fraction into a screen point.
    ''' </summary>
    Public Function 画面座標取得_共通(引指定日 As 日時クラス, 指定行 As Integer, 指定行余り As Single, ByRef 引親父 As 親父クラス, 図形です As Boolean) As Point
        Dim 行余り As Single
        ' Lines that are not shapes are placed at the app-wide drawing height inside the row,
        ' added to the given fraction.
        If 図形です Then
            行余り = 指定行余り
        Else
            行余り = 指定行余り + 引親父.アプリ設定.行内の作図位置
        End If

        Dim 基準日 = 引親父.工程要素くん.中列リスト(0).起算日
        Dim 日距離 = 引指定日.取得_日距離小数(基準日)
        ' X is measured from the first middle column's start date at a uniform base day width,
        ' e.g. 2.5 days × 20 px gives 50.
        Dim X座標 = CInt(日距離 * CSng(共有メモリ.基本日幅画面用))

        Dim 上端 As Integer
        Dim 高さ As Integer
        Dim 余りの距離 As Integer
        ' Rows past the end are extrapolated at the base row height, e.g. with the last row at
        ' index 9 and top 180, row 12 at height 20 gives 180 + 60 = 240.
        If 指定行 > 引親父.工程要素くん.下行リスト.Count - 1 Then
            Dim 超過行 = 指定行 - (引親父.工程要素くん.下行リスト.Count - 1)
            Dim 超過距離 = CInt(超過行 * 共有メモリ.基本行高画面用)
            上端 = 引親父.工程要素くん.下行リスト(引親父.工程要素くん.下行リスト.Count - 1).画面上P + 超過距離
            高さ = CInt(共有メモリ.基本行高画面用)
            余りの距離 = CInt(高さ * 行余り)
        ElseIf 指定行 < 0 Then
            ' Negative rows are placed above row 0 in the same way, since 指定行 times the base
            ' height is negative.
            Dim 不足距離 = CInt(指定行 * 共有メモリ.基本行高画面用)
            上端 = 引親父.工程要素くん.下行リスト(0).画面上P + 不足距離
            高さ = CInt(共有メモリ.基本行高画面用)
            余りの距離 = CInt(高さ * 行余り)
        Else
            上端 = 引親父.工程要素くん.下行リスト(指定行).画面上P
            高さ = 引親父.工程要素くん.下行リスト(指定行).画面高P
            余りの距離 = CInt(高さ * 行余り)
        End If

        Dim Y座標 = 上端 + 余りの距離
        Return New Point(X座標, Y座標)
    End Function

    ''' <summary>
    ''' Print counterpart of 画面座標取得_共通, measured from the print start column's date and print left
    ''' edge.
    ''' </summary>
    Public Function 印刷座標取得_共通(引指定日 As 日時クラス, 指定行 As Integer, 指定行余り As Single, ByRef 引親父 As 親父クラス, 図形です As Boolean) As PointF
        Dim 行余り As Single
        If 図形です Then
            行余り = 指定行余り
        Else
            行余り = 指定行余り + 引親父.アプリ設定.行内の作図位置
        End If

        Dim 開始列 = 引親父.印刷設定くん.開始列
        Dim 開始列要素 = 引親父.工程要素くん.中列リスト(開始列)
        Dim 基準日 = 開始列要素.起算日
        Dim 左端 As Single = 開始列要素.印刷左P
        Dim 日距離 = 引指定日.取得_日距離小数(基準日)
        ' X adds the day distance times the print day width to the start column's print left.
        Dim X座標 As Single = 左端 + 日距離 * CSng(共有メモリ.基本日幅印刷用)

        Dim 上端 As Single
        Dim 高さ As Single
        Dim 最終行 = 引親父.工程要素くん.下行リスト.Count - 1
        ' Unlike the screen version, rows outside the list are clamped to the first or last row
        ' instead of extrapolated.
        If 指定行 > 最終行 Then
            上端 = 引親父.工程要素くん.下行リスト(最終行).印刷上P
            高さ = 引親父.工程要素くん.下行リスト(最終行).印刷高P
        ElseIf 指定行 < 0 Then
            上端 = 引親父.工程要素くん.下行リスト(0).印刷上P
            高さ = 引親父.工程要素くん.下行リスト(0).印刷高P
        Else
            上端 = 引親父.工程要素くん.下行リスト(指定行).印刷上P
            高さ = 引親父.工程要素くん.下行リスト(指定行).印刷高P
        End If

        Dim 余りの距離 As Single = 高さ * 行余り
        Dim Y座標 = CInt(上端 + 余りの距離)
        ' Both coordinates are rounded by CInt into a Point, which then becomes the returned
        ' PointF.
        Return New Point(CInt(X座標), Y座標)
    End Function

    ''' <summary>
    ''' The two local renames cancel each other, so the result has the same X and Y as ロケ.
    ''' </summary>
    Friend ReadOnly Property 画面ロケポイント取得(ロケ As Point) As Point
        Get
            Dim x = ロケ.Y
            Dim y = ロケ.X
            Dim z = New Point(y, x)
            Return z
        End Get
    End Property


    ''' <summary>
    ''' Clamps the owning row into the lower-row list, then adds its fraction of the row height to
    ''' the row top, cast to Integer.
    ''' </summary>
    Public Function 画面座標取得_所属y(日時行列 As 日時行列範囲クラス, ByRef 引親父 As 親父クラス) As Integer
        Dim 行 = 日時行列.整数所属行
        If 日時行列.整数所属行 < 0 Then
            行 = 0
        End If
        If 日時行列.整数所属行 > 引親父.工程要素くん.下行リスト.Count - 1 Then
            行 = 引親父.工程要素くん.下行リスト.Count - 1
        End If

        Dim 行余り = 日時行列.余り所属行

        Dim 上端 = 引親父.工程要素くん.下行リスト(行).画面上P
        Dim 高さ = 引親父.工程要素くん.下行リスト(行).画面高P
        Dim 余りの距離 = CType(高さ * 行余り, Integer)
        Dim 実際のY = 上端 + 余りの距離

        Return 実際のY
    End Function
    ''' <summary>
    ''' Print counterpart of the method above, kept in Single without rounding.
    ''' </summary>
    Public Function 印刷座標取得_所属y(日時行列 As 日時行列範囲クラス, ByRef 引親父 As 親父クラス) As Single

        Dim 行 = 日時行列.整数所属行
        If 日時行列.整数所属行 < 0 Then
            行 = 0
        End If
        If 日時行列.整数所属行 > 引親父.工程要素くん.下行リスト.Count - 1 Then
            行 = 引親父.工程要素くん.下行リスト.Count - 1
        End If

        Dim 行余り = 日時行列.余り所属行
        Dim 上端 = 引親父.工程要素くん.下行リスト(行).印刷上P
        Dim 高さ = 引親父.工程要素くん.下行リスト(行).印刷高P
        Dim 余りの距離 = 高さ * 行余り
        Dim 実際のY = 上端 + 余りの距離

        Return 実際のY
    End Function

    ''' <summary>
    ''' End point uses ノンシリ終点座標.日時 with the end row and fraction; 画面座標取得_起点 uses 起算日 with the start
    ''' row and fraction.
    ''' </summary>
    Public Function 画面座標取得_終点(日時行列 As 日時行列範囲クラス, ByRef 引親父 As 親父クラス, 図形です As Boolean) As Point
        Return 画面座標取得_共通(日時行列.ノンシリ終点座標.日時, 日時行列.整数終点行, 日時行列.余り終点行, 引親父, 図形です)


    End Function
    Public Function 画面座標取得_起点(日時行列 As 日時行列範囲クラス, ByRef 引親父 As 親父クラス, 図形です As Boolean) As Point
        Return 画面座標取得_共通(日時行列.起算日, 日時行列.整数起点行, 日時行列.余り起点行, 引親父, 図形です)

    End Function

    ''' <summary>
    ''' Same start and end split as the screen wrappers, routed to 印刷座標取得_共通.
    ''' </summary>
    Public Function 印刷座標取得_終点(日時行列 As 日時行列範囲クラス, ByRef 引親父 As 親父クラス, 図形です As Boolean) As PointF
        Return 印刷座標取得_共通(日時行列.ノンシリ終点座標.日時, 日時行列.整数終点行, 日時行列.余り終点行, 引親父, 図形です)

    End Function
    Public Function 印刷座標取得_起点(日時行列 As 日時行列範囲クラス, ByRef 引親父 As 親父クラス, 図形です As Boolean) As PointF
        Return 印刷座標取得_共通(日時行列.起算日, 日時行列.整数起点行, 日時行列.余り起点行, 引親父, 図形です)
    End Function
End Module
