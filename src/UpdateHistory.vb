''' <summary>
''' Holds only comments and its body does nothing when called. Entries run newest first, each
''' headed by a version tag, and record how the startup switches changed: the /CC1 to /CC3 short
''' forms, /ClipBoardFormat=hex or rgb, the numbered custom colour switches, and
''' /FormPositionReset.
''' </summary>
Module 更新履歴


    Public Sub UpdateHistory()

        ' ================================================================================
        ' このモジュールでの変更履歴を記載することを コメント文だけ の行に記載する。
        ' ================================================================================
        ' 降順とすることとした。
        ' ================================================================================
        'var0213　2017/06/27

        ' 起動パラメータの /CustomColor1= が省略形でも受け入れるよう変更
        '      /CC1=
        '      /CustomColor2=
        '      /CC2=
        '      /CustomColor3=
        '      /CC3=

        ' ================================================================================
        'var0212　2017/06/27

        ' ClipBoardFormat hex rgb を起動パラメータにて指定可能とした。
        '      /ClipBoardFormat=hex
        '      /ClipBoardFormat=rgb

        ' ================================================================================
        'var0209　2017/02/17

        ' 起動パラメータの /CustomColor= は廃止し
        '      /CustomColor1=
        ' とした。
        ' また
        '      /CustomColor2= と /CustomColor3= を追加した。

        ' ================================================================================
        'var0125　2016/10/17　2016/10/19　2018/07/21

        ' /FormPositionReset による位置リセットを有効へ

        ' ================================================================================
        'var0101　2016/04/20

        ' AsColorPalette を開発開始

        ' ================================================================================
    End Sub
End Module
