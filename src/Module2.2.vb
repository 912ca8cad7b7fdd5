''' <summary>
''' Holds the program's shared state in one module: drawing-style constants for boxes, labels,
''' patterns, check boxes and option buttons, the current 3D colours, two off-screen bitmaps with
''' Graphics objects sized from controls on Form1, and proxy settings. The module's fields are
''' initialised on its first access, so Form1 and its Picture1 and P1 controls must exist by then.
''' The two functions form a pair: proxy_to_code turns a string into a run of four-digit numbers
''' shifted by a random key, and proxy_out_code reads that key back and restores the original
''' string.
''' </summary>
Module Module2
    'Текущая версия
    Public Const svershion As String = "SP_1.8.5"
    Public skey1 As String
    Public skey As String
    '<=============================== Коды середины и границ ===============================>
    Public Const BOX_RAISED As Short = 0
    Public Const BOX_SUNKEN As Short = 1
    Public Const BOX_SUNKENLINE As Short = 2
    Public Const BOX_RAISEDLINE As Short = 3
    Public Const BOX_SHADOWED As Short = 4
    Public Const BOX_CLEARBACKGROUND As Short = 5
    Public Const BOX_BEVELED As Short = 6

    '<=============================== Здесь добавляются модификаторы и временно добавлен sifr другие параметры ===============================>
    Public sifr(7) As String
    Public ifr As Short
    '<=============================== Здесь добавляются модификаторы и временно добавлен sifr другие параметры ===============================>

    '<=============================== Коды выравнивания текста ===============================>
    Public Const LBL_STANDARD As Short = 0
    Public Const LBL_RAISED As Short = 1
    Public Const LBL_SUNKEN As Short = 2
    Public Const LBL_LEFT As Short = 0
    Public Const LBL_CENTER As Short = 1
    Public Const LBL_RIGHT As Short = 2
    '<=============================== Коды выравнивания текста ===============================>

    '<=============================== Option 3D colors ===============================>
    Public Const BOX_WHITE As Integer = &HFFFFFF        'White      Colors Are 0
    Public Const BOX_LIGHTGRAY As Integer = &HC0C0C0    'LightGray  To 255 and are
    Public Const BOX_DARKGRAY As Integer = &H808080     'DarkGray   moved to the 
    Public Const BOX_BLACK As Integer = &H0             'Black      High order byte 
    '<=============================== Option 3D colors ===============================>

    '<=============================== Pattern Constants ===============================>
    Public Const PAT_ZIGZAG As Short = 1    'ZigZag         Pattern to be
    Public Const PAT_BRICKS As Short = 2    'Bricks         used for the 
    Public Const PAT_LIGHTGRAY As Short = 3 'LightGray      Fill Pattern 
    Public Const PAT_DIAMONDS As Short = 4  'Diamonds       Property 
    Public Const PAT_CIRCLES As Short = 5   'Circles        if using the
    Public Const PAT_BRUSHED As Short = 6   'Brushed        brush tile.
    Public Const PAT_SOLID As Short = 7     'Solid (Black)
    Public Const PAT_CUSTOM As Short = 99   'Custom (Bitmap) pattern
    '<=============================== Pattern Constants ===============================>

    '<=============================== Check Box sizes ===============================>
    Public Const CHK_PICWIDTH As Short = 24
    Public Const CHK_PICHEIGHT As Short = 20
    Public Const CHK_XWIDTH As Short = 10
    Public Const CHK_XHEIGHT As Short = 10
    Public Const CHK_CHECKWIDTH As Short = 8
    Public Const CHK_CHECKHEIGHT As Short = 8
    '<=============================== Check Box sizes ===============================>

    '<=============================== Check Box Constants ===============================>
    Public Const CHK_BOXSUNKEN As Short = 1
    ''' <summary>
    ''' From CHK_BOXSUNKEN to CHK_SMALLX each code is 24 above the previous one, the same as
    ''' CHK_PICWIDTH; CHK_LARGEX is 22 above CHK_SMALLX.
    ''' </summary>
    Public Const CHK_BOXRAISED As Short = 25
    Public Const CHK_DIAMONDSUNKEN As Short = 49
    Public Const CHK_DIAMONDRAISED As Short = 73
    Public Const CHK_BLUECHECK As Short = 97
    Public Const CHK_REDCHECK As Short = 121
    Public Const CHK_SMALLX As Short = 145
    Public Const CHK_LARGEX As Short = 167
    '<=============================== Check Box Constants ===============================>

    '<=============================== Option Button Constants ===============================>
    Public Const OPT_OFF_3D As Short = 193
    Public Const OPT_ON_3D As Short = 217
    Public Const OPT_OFF_DIAMOND As Short = 241
    Public Const OPT_ON_DIAMOND As Short = 265
    '<=============================== 3D Check Marks ===============================>
    Public Const OPT_3D As Short = 1
    Public Const OPT_DIAMOND As Short = 2
    '<=============================== Option Button Constants ===============================>


    '<=============================== 3D colors ===============================>
    Public Box_Highlight As Integer
    Public Box_BackGround As Integer
    Public Box_Dimmed As Integer
    '<=============================== 3D colors ===============================>

    Public FXBitArray(7) As Short
    Public FXTPPX As Short
    Public FXTPPY As Short
    Public ScaledFXTPPX As Short
    Public ScaledFXTPPY As Short

    '<=============================== Рисуем график на приборе ===============================>
    Public data2_RecordSource As String
    ''' <summary>
    ''' The bitmap's size is read once, when the module is initialised; resizing Picture1 later does
    ''' not resize img1.
    ''' </summary>
    Public img1 As New Bitmap(Form1.Picture1.ClientRectangle.Width, Form1.Picture1.ClientRectangle.Height)
    ''' <summary>
    ''' Graf1 draws only into img1, so if img1 is ever recreated Graf1 must be recreated with it.
    ''' </summary>
    Public Graf1 As Graphics = Graphics.FromImage(img1)

    '<=============================== Рисуем график на Oscilloscope ===============================>
    Public img2 As New Bitmap(Form1.P1.ClientRectangle.Width, Form1.P1.ClientRectangle.Height)
    Public Graf2 As Graphics = Graphics.FromImage(img2)
    Public b_zakaz As Boolean

    Public s_proxy_adress As String = "00.000.000.000"
    Public s_proxy_port As String = "0000"
    Public s_proxy_logo As String = ""
    Public s_proxy_pass As String = ""
    Public b_proxy As Boolean = False

    ''' <summary>
    ''' Output is four-digit groups: key h1 plus 333, then input length plus h1, then one group per
    ''' padded character. For s = "ab" and h1 = 100 it starts 0433 0102 0198 0200.
    ''' </summary>
    Public Function proxy_to_code(ByVal s As String) As String
        ' Reseeding from the timer makes the key and padding differ between calls, so the same
        ' input encodes differently each time.
        Randomize()
        Dim i, h1 As Short
        ' h1 lies between 0 and 1000, so the header h1 + 333 stays within four digits.
        h1 = CShort(Rnd() * 1000)
        Dim s1, s2 As String
        s1 = s
        ' Shorter input is padded to 250 characters; the real length is stored in the second
        ' group, so the decoder can drop the padding. Input of 250 characters or more is not
        ' padded.
        If Len(s) < 250 Then
            For i = Len(s) + 1 To 250
                ' CShort rounds the value Rnd returns, which lies in [0, 1), to 0 or 1, so each
                ' padding character is A or B.
                s1 = s1 & Chr(65 + CShort(Rnd(50)))
            Next
        End If
        s2 = Format(h1 + 333, "0000")
        s2 = s2 & Format(Len(s) + h1, "0000")
        For i = 1 To Len(s1)
            ' Adding the position i makes equal characters encode differently: 'a' at position 1
            ' with h1 = 100 gives 97 + 100 + 1 = 198.
            s2 = s2 & Format(Asc(Mid(s1, i, 1)) + h1 + i, "0000")
        Next
        proxy_to_code = s2
    End Function

    ''' <summary>
    ''' Reverses proxy_to_code by reading four-digit groups. Continuing the example, 0433 gives h1 =
    ''' 100, 0102 gives length 2, and 0198 gives 198 - 100 - 1 = 97, which is 'a'.
    ''' </summary>
    Public Function proxy_out_code(ByVal s As String) As String
        Dim i, j, h1, h2, h3, k As Short
        Dim s1, s2 As String
        j = 0
        s1 = ""
        h3 = 1
        s2 = ""
        ' j counts the digits collected into s1; each group is handled when j reaches 4 and is
        ' then reset.
        For i = 1 To Len(s)
            If j <= 4 Then
                s1 = s1 & Mid(s, i, 1)
                j = j + 1
            End If
            If j = 4 Then
                If i = 4 Then
                    ' The first group holds the key plus 333.
                    h1 = Val(s1) - 333
                    s1 = ""
                    j = 0
                End If
                If i = 8 Then
                    ' The second group holds the original length plus the key, so h2 is the number
                    ' of characters to restore.
                    h2 = Val(s1) - h1
                    s1 = ""
                    j = 0
                End If
                ' h3 is the position of the next character to restore, matching the i added during
                ' encoding.
                If i > 8 And h3 <= h2 Then
                    k = Val(s1) - h1 - h3
                    s1 = ""
                    j = 0
                    h3 = h3 + 1
                    s2 = s2 & Chr(k)
                    j = 0
                End If
            End If
            ' Decoding stops after h2 characters, so the padding is never read. An empty input
            ' returns an empty string.
            If i > 8 And h3 > h2 Then Exit For
        Next
        proxy_out_code = s2
    End Function
End Module
