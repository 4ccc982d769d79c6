''' <summary>
''' Mirrors a point in place about a pivot: mode X reflects Y across the pivot's horizontal line,
''' mode Y reflects X across its vertical line, XY calls itself for both, the mode is compared
''' case-insensitively, and any other mode leaves the point unchanged.
''' </summary>
Public Module Hanten
    '-------------------------------------------------------------------------------
    ' 反転（鏡像）する際の座標計算
    '-------------------------------------------------------------------------------
    '   引数    : dblKitenX     ：反転基軸点（X)
    '           : dblKitenY     ：反転基軸点（Y)
    '           : dblTarGetX    ：反転元座標（X)
    '           : dblTarGetY    ：反転元座標（Ｙ)
    '           : strMode       ："X"   ＝ X軸反転
    '                           ："Y"   ＝ Y軸反転
    '                           ："XY"  ＝ 両軸反転
    '-------------------------------------------------------------------------------
    ' 返値    : なし (サブルーチン）
    '-------------------------------------------------------------------------------
    Public Sub HantenModel( _
            ByVal dblKitenX As Double, _
            ByVal dblKitenY As Double, _
            ByRef dblTarGetX As Double, _
            ByRef dblTarGetY As Double, _
            ByVal strMode As String _
        )
        ' 動作モードを確認し次のステップに飛ぶ
        Select Case StrConv(strMode, VbStrConv.Uppercase)
            ' X軸反転
            Case "X"
                dblTarGetX = dblTarGetX
                ' The new Y sits as far below the pivot as the old one sat above it; with pivot Y
                ' 10 and target Y 13, the result is 10-(13-10)=7.
                dblTarGetY = dblKitenY - (dblTarGetY - dblKitenY)
            ' Y軸反転
            Case "Y"
                ' With pivot X 5 and target X 2, the result is 5-(2-5)=8.
                dblTarGetX = dblKitenX - (dblTarGetX - dblKitenX)
                dblTarGetY = dblTarGetY
            ' 両軸反転
            Case "XY"
                ' Each pass changes only one coordinate, so order does not matter; together they
                ' give a point reflection through the pivot.
                Call HantenModel(dblKitenX, dblKitenY, dblTarGetX, dblTarGetY, "X")
                Call HantenModel(dblKitenX, dblKitenY, dblTarGetX, dblTarGetY, "Y")
        End Select
    End Sub
End Module
