Imports System.Data.OleDb
Module Module2
    Public Const svershion = "SP_1.10.0"
    Public spassmail As String = "<MAIL_PASSWORD>"
    Public spassmail1 As String = "<MAIL_PASSWORD_1>"
    Public s_proxy_adress As String = "00.000.000.000"
    Public s_proxy_port As String = "0000"
    Public s_proxy_logo As String = ""
    Public s_proxy_pass As String = ""

    Public b_proxy As Boolean = False
    Public b_key As Boolean = False
    Public d_licenz_napomin As Date
    Public b_licenz_napomin As Boolean = True
    Public b_licenz_napomin1 As Boolean = False
    ''' <summary>
    ''' Encodes a string as a digit string that proxy_out_code reverses: a random offset r shifts
    ''' every value, and each value is written as a four-digit group.
    ''' </summary>
    Public Function proxy_to_code(ByVal s As String) As String
        Dim x11 As Int16
        Dim r As Int16
        Dim s1 As String, s2 As String
        Randomize()
        ' r ranges from 0 to 1000. It is a fresh random value on every call, so the same input
        ' gives different output each time.
        r = Rnd() * 1000
        s2 = s
        ' Inputs shorter than 250 characters are padded to 250. The output length then stays fixed
        ' for short inputs, while the stored length lets the decoder drop the padding.
        If Len(s) < 250 Then
            For x11 = Len(s) + 1 To 250
                ' Rnd with a positive argument returns the next value in [0,1). CShort rounds it
                ' to 0 or 1, so each filler character is "A" or "B".
                s2 = s2 + Chr(65 + CShort(Rnd(50)))
            Next
        End If
        ' The first group holds r+333 and the second holds the real length plus r. Example:
        ' s="1.2" with r=100 gives "0433" then "0103".
        s1 = Format(r + 333, "0000")
        s1 = s1 + Format(Len(s) + r, "0000")
        For x11 = 1 To Len(s2)
            ' Each character is stored as its code plus r plus its position. For s="1.2", the "1"
            ' (code 49) at position 1 becomes 49+100+1=150, written "0150".
            s1 = s1 + Format(Asc(Mid$(s2, x11, 1)) + r + x11, "0000")
        Next
        Return s1

    End Function
    ''' <summary>
    ''' Reads the input in four-digit groups. Group 1 recovers r, group 2 recovers the length r0,
    ''' and each later group yields one character until r0 characters are rebuilt.
    ''' </summary>
    Public Function proxy_out_code(ByVal s As String) As String
        Dim x11 As Int16, r As Int16, r0 As Int16, r5 As Int16, r6 As Int16
        Dim s_b As String
        Dim cpl As Int16
        Dim stc As String
        s_b = ""
        cpl = 0
        Dim s1 As String

        stc = ""
        r6 = 1
        For x11 = 1 To Len(s)
            If cpl <= 4 Then
                s1 = Mid$(s, x11, 1)
                s_b = s_b + s1
                cpl = cpl + 1
            End If
            If cpl = 4 Then
                If x11 = 4 Then
                    ' Undoes the +333 that proxy_to_code added to r. With "0433", r becomes 100.
                    r = Val(s_b) - 333
                    s_b = ""
                    cpl = 0
                End If
                If x11 = 8 Then
                    r0 = Val(s_b) - r
                    s_b = ""
                    cpl = 0
                End If
                If x11 > 8 And r6 <= r0 Then
                    ' Subtracts r and the position r6. With "0150", r=100 and r6=1, this gives 49,
                    ' which is "1".
                    r5 = Val(s_b) - r - r6
                    s_b = ""
                    cpl = 0
                    r6 = r6 + 1
                    stc = stc + Chr(r5)

                    cpl = 0
                End If
            End If
            ' Stops once r0 characters are decoded, so the padding groups are never read. With
            ' r0=0 the loop exits at x11=9 and returns "".
            If x11 > 8 And r6 > r0 Then Exit For
        Next
        Return stc

    End Function

    ''' <summary>
    ''' These buffers take the client size of Form1's controls when the module first initialises,
    ''' and they keep that size afterwards.
    ''' </summary>
    Public img1 As New Bitmap(Form1.Picture1.ClientRectangle.Width, Form1.Picture1.ClientRectangle.Height)
    Public Graf1 As Graphics = Graphics.FromImage(img1)
    Public img2 As New Bitmap(Form1.P1.ClientRectangle.Width, Form1.P1.ClientRectangle.Height)
    Public Graf2 As Graphics = Graphics.FromImage(img2)
    Public sros(1000, 128) As String

    Public lbl1_color As Color
    Public itimer15 As Int16
    Public b_contr_skvaj As Boolean
    Public s_s55_ As String
#Region "Picture"
    Public Const BOX_RAISED As Int16 = 0
    Public Const BOX_SUNKEN As Int16 = 1
    Public Const BOX_SUNKENLINE As Int16 = 2
    Public Const BOX_RAISEDLINE As Int16 = 3
    Public Const BOX_SHADOWED As Int16 = 4
    Public Const BOX_CLEARBACKGROUND As Int16 = 5
    Public Const BOX_BEVELED As Int16 = 6
    Public fdrv As Scripting.Drive
    Public fso As New Scripting.FileSystemObject()
    Public ifr As Int16
    Public Const LBL_STANDARD As Int16 = 0
    Public Const LBL_RAISED As Int16 = 1
    Public Const LBL_SUNKEN As Int16 = 2
    Public Const LBL_LEFT As Int16 = 0
    Public Const LBL_CENTER As Int16 = 1
    Public Const LBL_RIGHT As Int16 = 2

    ''' <summary>
    ''' The grey values have three equal bytes, so they read the same whether taken as RGB or BGR.
    ''' </summary>
    Public Const BOX_WHITE = &HFFFFFF
    Public Const BOX_LIGHTGRAY = &HC0C0C0
    Public Const BOX_DARKGRAY = &H808080
    Public Const BOX_BLACK = &H0
    Public Const PAT_ZIGZAG As Int16 = 1
    Public Const PAT_BRICKS As Int16 = 2
    Public Const PAT_LIGHTGRAY As Int16 = 3
    Public Const PAT_DIAMONDS As Int16 = 4
    Public Const PAT_CIRCLES As Int16 = 5
    Public Const PAT_BRUSHED As Int16 = 6
    Public Const PAT_SOLID As Int16 = 7
    Public Const PAT_CUSTOM As Int16 = 99
    Public Const CHK_PICWIDTH As Int16 = 24
    Public Const CHK_PICHEIGHT As Int16 = 20
    Public Const CHK_XWIDTH As Int16 = 10
    Public Const CHK_XHEIGHT As Int16 = 10
    Public Const CHK_CHECKWIDTH As Int16 = 8
    Public Const CHK_CHECKHEIGHT As Int16 = 8
    Public Const CHK_BOXSUNKEN As Int16 = 1
    Public Const CHK_BOXRAISED As Int16 = 25
    Public Const CHK_DIAMONDSUNKEN As Int16 = 49
    Public Const CHK_DIAMONDRAISED As Int16 = 73
    Public Const CHK_BLUECHECK As Int16 = 97
    Public Const CHK_REDCHECK As Int16 = 121
    Public Const CHK_SMALLX As Int16 = 145
    Public Const CHK_LARGEX As Int16 = 167
    Public Const OPT_OFF_3D As Int16 = 193
    Public Const OPT_ON_3D As Int16 = 217
    Public Const OPT_OFF_DIAMOND As Int16 = 241
    Public Const OPT_ON_DIAMOND As Int16 = 265
    Public Const OPT_3D As Int16 = 1
    Public Const OPT_DIAMOND As Int16 = 2

    Public sifr(7) As String
    Public FXBitArray(7) As Int16
    Public Box_Highlight As Integer
    Public Box_BackGround As Integer
    Public Box_Dimmed As Integer

#End Region
#Region "Main"
    Public FXTPPX As Int16, FXTPPY As Int16, ScaledFXTPPX As Int16, ScaledFXTPPY As Int16

#End Region

    Public data2_RecordSource As String
    Public skey1 As String
    Public skey As String
    Public b_zakaz As Boolean

    Public s_s1 As String

End Module
