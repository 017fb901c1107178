''' <summary>
''' Picker window: a click on a cell of the emoji grid image inserts that cell's code into
''' listForm.contentText and closes the window. Clicks outside a mapped cell only show a notice.
''' </summary>
Public Class emoji
    ''' <summary>
    ''' The border is FixedSingle and both boxes are turned off, so the client area keeps the size
    ''' that the 18-pixel cell arithmetic in PictureBox1_MouseClick depends on.
    ''' </summary>
    Private Sub emoji_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Load runs before the window is first shown, so the buttons are already gone on its first
        ' display. PictureBox1_MouseClick divides the box's current Width and Height on every
        ' click, so any change in the box size moves the pixel edges of every cell.
        Me.MaximizeBox = False
        ' With neither box, only emoji_in closes the picker from code, and it does so after a
        ' mapped click. A Case Else click leaves the picker open.
        Me.MinimizeBox = False
    End Sub
    ''' <summary>
    ''' Receives the column and row computed by PictureBox1_MouseClick. The hidden TextBox1 first
    ''' holds the "x,y" key and then the emoji code, and emoji_in reads the code back from it.
    ''' </summary>
    Private Sub emoji_AreaClick(ByVal x As Integer, ByVal y As Integer) Handles Me.AreaClick
        ' The Case labels must match this format exactly: column first, then row, separated by a
        ' comma with no space, for example "5,2".
        TextBox1.Text = String.Format("{0},{1}", x, y)
        ' Rows 0 to 11 are mapped for all 20 columns and row 12 only for columns 0 to 5, which
        ' gives 246 cells. Each Case must set TextBox1.Text before calling emoji_in, because
        ' emoji_in inserts whatever TextBox1 holds.
        Select Case TextBox1.Text
            ' Row 0 covers y from 0 to 17 in the 364 × 240 box, because 0 \ 18 through 17 \ 18 all
            ' give 0. Within any row, column c covers x from 18c to 18c + 17, so "0,0" is the
            ' top-left 18 × 18 pixel square. The code strings do not follow the grid order. To
            ' remap a cell, edit its literal in place and leave its key unchanged.
            Case "0,0"
                ' The code is a plain literal. emoji_in inserts it unchanged, brackets included,
                ' so a click on this cell puts exactly the characters "[m:50]" into
                ' listForm.contentText.
                TextBox1.Text = "[m:50]"
                ' emoji_in closes the form. Every Case therefore ends right after this call, and
                ' nothing else in this handler touches TextBox1 once the code has been inserted.
                emoji_in()
            Case "1,0"
                TextBox1.Text = "[m:59]"
                emoji_in()
            Case "2,0"
                TextBox1.Text = "[m:58]"
                emoji_in()
            Case "3,0"
                TextBox1.Text = "[m:61]"
                emoji_in()
            Case "4,0"
                TextBox1.Text = "[m:205]"
                emoji_in()
            Case "5,0"
                TextBox1.Text = "[m:209]"
                emoji_in()
            Case "6,0"
                TextBox1.Text = "[m:241]"
                emoji_in()
            Case "7,0"
                TextBox1.Text = "[m:56]"
                emoji_in()
            Case "8,0"
                TextBox1.Text = "[m:55]"
                emoji_in()
            Case "9,0"
                TextBox1.Text = "[m:60]"
                emoji_in()
            ' Two-digit columns such as "10,0" are separate strings from "1,0" and "0,0". Select
            ' Case compares the whole string, so a prefix can never pick the wrong cell. Column 10
            ' spans x 180 to 197.
            Case "10,0"
                TextBox1.Text = "[m:206]"
                emoji_in()
            Case "11,0"
                TextBox1.Text = "[m:57]"
                emoji_in()
            Case "12,0"
                TextBox1.Text = "[m:52]"
                emoji_in()
            Case "13,0"
                TextBox1.Text = "[m:204]"
                emoji_in()
            Case "14,0"
                TextBox1.Text = "[m:53]"
                emoji_in()
            Case "15,0"
                TextBox1.Text = "[m:54]"
                emoji_in()
            Case "16,0"
                TextBox1.Text = "[m:51]"
                emoji_in()
            Case "17,0"
                TextBox1.Text = "[m:207]"
                emoji_in()
            Case "18,0"
                TextBox1.Text = "[m:242]"
                emoji_in()
            ' Column 19 is the last mapped column and covers x 342 to 359. A click at x 360 to 363
            ' gives 360 \ 18 = 20, which makes key "20,0". That key matches no Case and falls to
            ' Case Else.
            Case "19,0"
                TextBox1.Text = "[m:246]"
                emoji_in()
            ' Row 1 covers y 18 to 35. For example, a click at (30, 20) gives 30 \ 18 = 1 and 20 \
            ' 18 = 1, so the key is "1,1" and the code inserted is "[m:210]".
            Case "0,1"
                TextBox1.Text = "[m:208]"
                emoji_in()
            Case "1,1"
                TextBox1.Text = "[m:210]"
                emoji_in()
            Case "2,1"
                TextBox1.Text = "[m:46]"
                emoji_in()
            Case "3,1"
                TextBox1.Text = "[m:47]"
                emoji_in()
            Case "4,1"
                TextBox1.Text = "[m:49]"
                emoji_in()
            Case "5,1"
                TextBox1.Text = "[m:48]"
                emoji_in()
            Case "6,1"
                TextBox1.Text = "[m:65]"
                emoji_in()
            Case "7,1"
                TextBox1.Text = "[m:68]"
                emoji_in()
            Case "8,1"
                TextBox1.Text = "[m:76]"
                emoji_in()
            Case "9,1"
                TextBox1.Text = "[m:75]"
                emoji_in()
            Case "10,1"
                TextBox1.Text = "[m:74]"
                emoji_in()
            Case "11,1"
                TextBox1.Text = "[m:78]"
                emoji_in()
            Case "12,1"
                TextBox1.Text = "[m:79]"
                emoji_in()
            Case "13,1"
                TextBox1.Text = "[m:73]"
                emoji_in()
            Case "14,1"
                TextBox1.Text = "[m:66]"
                emoji_in()
            Case "15,1"
                TextBox1.Text = "[m:67]"
                emoji_in()
            Case "16,1"
                TextBox1.Text = "[m:80]"
                emoji_in()
            Case "17,1"
                TextBox1.Text = "[m:77]"
                emoji_in()
            Case "18,1"
                TextBox1.Text = "[m:72]"
                emoji_in()
            Case "19,1"
                TextBox1.Text = "[m:71]"
                emoji_in()
            ' Row 2 covers y 36 to 53. Integer division truncates, so y = 36 already falls in row
            ' 2 (36 \ 18 = 2), while y = 35 gives 35 \ 18 = 1 and stays in row 1. The boundary
            ' pixel always belongs to the lower row.
            Case "0,2"
                TextBox1.Text = "[m:69]"
                emoji_in()
            Case "1,2"
                TextBox1.Text = "[m:40]"
                emoji_in()
            Case "2,2"
                TextBox1.Text = "[m:87]"
                emoji_in()
            Case "3,2"
                TextBox1.Text = "[m:41]"
                emoji_in()
            Case "4,2"
                TextBox1.Text = "[m:42]"
                emoji_in()
            Case "5,2"
                TextBox1.Text = "[m:137]"
                emoji_in()
            Case "6,2"
                TextBox1.Text = "[m:138]"
                emoji_in()
            Case "7,2"
                TextBox1.Text = "[m:141]"
                emoji_in()
            Case "8,2"
                TextBox1.Text = "[m:62]"
                emoji_in()
            Case "9,2"
                TextBox1.Text = "[m:63]"
                emoji_in()
            Case "10,2"
                TextBox1.Text = "[m:43]"
                emoji_in()
            Case "11,2"
                TextBox1.Text = "[m:44]"
                emoji_in()
            Case "12,2"
                TextBox1.Text = "[m:103]"
                emoji_in()
            Case "13,2"
                TextBox1.Text = "[m:104]"
                emoji_in()
            Case "14,2"
                TextBox1.Text = "[m:105]"
                emoji_in()
            Case "15,2"
                TextBox1.Text = "[m:106]"
                emoji_in()
            Case "16,2"
                TextBox1.Text = "[m:107]"
                emoji_in()
            Case "17,2"
                TextBox1.Text = "[m:108]"
                emoji_in()
            Case "18,2"
                TextBox1.Text = "[m:109]"
                emoji_in()
            Case "19,2"
                TextBox1.Text = "[m:110]"
                emoji_in()
            ' Row 3 covers y 54 to 71. For example, a click at (350, 60) gives 350 \ 18 = 19 and
            ' 60 \ 18 = 3, so the key is "19,3" and the code inserted is "[m:202]".
            Case "0,3"
                TextBox1.Text = "[m:111]"
                emoji_in()
            Case "1,3"
                TextBox1.Text = "[m:112]"
                emoji_in()
            Case "2,3"
                TextBox1.Text = "[m:113]"
                emoji_in()
            Case "3,3"
                TextBox1.Text = "[m:114]"
                emoji_in()
            Case "4,3"
                TextBox1.Text = "[m:237]"
                emoji_in()
            Case "5,3"
                TextBox1.Text = "[m:238]"
                emoji_in()
            Case "6,3"
                TextBox1.Text = "[m:239]"
                emoji_in()
            Case "7,3"
                TextBox1.Text = "[m:240]"
                emoji_in()
            Case "8,3"
                TextBox1.Text = "[m:243]"
                emoji_in()
            Case "9,3"
                TextBox1.Text = "[m:244]"
                emoji_in()
            Case "10,3"
                TextBox1.Text = "[m:24]"
                emoji_in()
            Case "11,3"
                TextBox1.Text = "[m:98]"
                emoji_in()
            Case "12,3"
                TextBox1.Text = "[m:99]"
                emoji_in()
            Case "13,3"
                TextBox1.Text = "[m:236]"
                emoji_in()
            Case "14,3"
                TextBox1.Text = "[m:229]"
                emoji_in()
            Case "15,3"
                TextBox1.Text = "[m:231]"
                emoji_in()
            Case "16,3"
                TextBox1.Text = "[m:232]"
                emoji_in()
            Case "17,3"
                TextBox1.Text = "[m:22]"
                emoji_in()
            Case "18,3"
                TextBox1.Text = "[m:21]"
                emoji_in()
            Case "19,3"
                TextBox1.Text = "[m:202]"
                emoji_in()
            ' Row 4 covers y 72 to 89. A click at (0, 72) gives 0 \ 18 = 0 and 72 \ 18 = 4, so the
            ' key is "0,4" and the code inserted is "[m:23]".
            Case "0,4"
                TextBox1.Text = "[m:23]"
                emoji_in()
            Case "1,4"
                TextBox1.Text = "[m:235]"
                emoji_in()
            Case "2,4"
                TextBox1.Text = "[m:245]"
                emoji_in()
            Case "3,4"
                TextBox1.Text = "[m:1]"
                emoji_in()
            Case "4,4"
                TextBox1.Text = "[m:2]"
                emoji_in()
            Case "5,4"
                TextBox1.Text = "[m:101]"
                emoji_in()
            Case "6,4"
                TextBox1.Text = "[m:102]"
                emoji_in()
            Case "7,4"
                TextBox1.Text = "[m:3]"
                emoji_in()
            Case "8,4"
                TextBox1.Text = "[m:4]"
                emoji_in()
            Case "9,4"
                TextBox1.Text = "[m:5]"
                emoji_in()
            Case "10,4"
                TextBox1.Text = "[m:6]"
                emoji_in()
            Case "11,4"
                TextBox1.Text = "[m:145]"
                emoji_in()
            Case "12,4"
                TextBox1.Text = "[m:146]"
                emoji_in()
            Case "13,4"
                TextBox1.Text = "[m:147]"
                emoji_in()
            Case "14,4"
                TextBox1.Text = "[m:148]"
                emoji_in()
            Case "15,4"
                TextBox1.Text = "[m:149]"
                emoji_in()
            Case "16,4"
                TextBox1.Text = "[m:150]"
                emoji_in()
            Case "17,4"
                TextBox1.Text = "[m:88]"
                emoji_in()
            Case "18,4"
                TextBox1.Text = "[m:184]"
                emoji_in()
            Case "19,4"
                TextBox1.Text = "[m:226]"
                emoji_in()
            ' Row 5 covers y 90 to 107. For example, a click at (200, 100) gives 200 \ 18 = 11 and
            ' 100 \ 18 = 5, so the key is "11,5" and the code inserted is "[m:116]".
            Case "0,5"
                TextBox1.Text = "[m:227]"
                emoji_in()
            Case "1,5"
                TextBox1.Text = "[m:228]"
                emoji_in()
            Case "2,5"
                TextBox1.Text = "[m:230]"
                emoji_in()
            Case "3,5"
                TextBox1.Text = "[m:233]"
                emoji_in()
            Case "4,5"
                TextBox1.Text = "[m:234]"
                emoji_in()
            Case "5,5"
                TextBox1.Text = "[m:90]"
                emoji_in()
            Case "6,5"
                TextBox1.Text = "[m:91]"
                emoji_in()
            Case "7,5"
                TextBox1.Text = "[m:92]"
                emoji_in()
            Case "8,5"
                TextBox1.Text = "[m:93]"
                emoji_in()
            Case "9,5"
                TextBox1.Text = "[m:94]"
                emoji_in()
            Case "10,5"
                TextBox1.Text = "[m:95]"
                emoji_in()
            Case "11,5"
                TextBox1.Text = "[m:116]"
                emoji_in()
            Case "12,5"
                TextBox1.Text = "[m:193]"
                emoji_in()
            Case "13,5"
                TextBox1.Text = "[m:201]"
                emoji_in()
            Case "14,5"
                TextBox1.Text = "[m:215]"
                emoji_in()
            Case "15,5"
                TextBox1.Text = "[m:115]"
                emoji_in()
            Case "16,5"
                TextBox1.Text = "[m:31]"
                emoji_in()
            Case "17,5"
                TextBox1.Text = "[m:134]"
                emoji_in()
            Case "18,5"
                TextBox1.Text = "[m:82]"
                emoji_in()
            Case "19,5"
                TextBox1.Text = "[m:29]"
                emoji_in()
            ' Row 6 covers y 108 to 125. A click at (125, 120) gives 125 \ 18 = 6 and 120 \ 18 =
            ' 6, so the key is "6,6" and the code inserted is "[m:10]".
            Case "0,6"
                TextBox1.Text = "[m:30]"
                emoji_in()
            Case "1,6"
                TextBox1.Text = "[m:25]"
                emoji_in()
            Case "2,6"
                TextBox1.Text = "[m:142]"
                emoji_in()
            Case "3,6"
                TextBox1.Text = "[m:191]"
                emoji_in()
            Case "4,6"
                TextBox1.Text = "[m:86]"
                emoji_in()
            Case "5,6"
                TextBox1.Text = "[m:9]"
                emoji_in()
            Case "6,6"
                TextBox1.Text = "[m:10]"
                emoji_in()
            Case "7,6"
                TextBox1.Text = "[m:7]"
                emoji_in()
            Case "8,6"
                TextBox1.Text = "[m:8]"
                emoji_in()
            Case "9,6"
                TextBox1.Text = "[m:12]"
                emoji_in()
            Case "10,6"
                TextBox1.Text = "[m:11]"
                emoji_in()
            Case "11,6"
                TextBox1.Text = "[m:118]"
                emoji_in()
            Case "12,6"
                TextBox1.Text = "[m:119]"
                emoji_in()
            Case "13,6"
                TextBox1.Text = "[m:120]"
                emoji_in()
            Case "14,6"
                TextBox1.Text = "[m:18]"
                emoji_in()
            Case "15,6"
                TextBox1.Text = "[m:13]"
                emoji_in()
            Case "16,6"
                TextBox1.Text = "[m:89]"
                emoji_in()
            Case "17,6"
                TextBox1.Text = "[m:14]"
                emoji_in()
            Case "18,6"
                TextBox1.Text = "[m:15]"
                emoji_in()
            Case "19,6"
                TextBox1.Text = "[m:16]"
                emoji_in()
            ' Row 7 covers y 126 to 143. A click at (18, 143) gives 18 \ 18 = 1 and 143 \ 18 = 7,
            ' so the key is "1,7" and the code inserted is "[m:121]". One pixel lower, y = 144
            ' gives row 8.
            Case "0,7"
                TextBox1.Text = "[m:17]"
                emoji_in()
            Case "1,7"
                TextBox1.Text = "[m:121]"
                emoji_in()
            Case "2,7"
                TextBox1.Text = "[m:122]"
                emoji_in()
            Case "3,7"
                TextBox1.Text = "[m:123]"
                emoji_in()
            Case "4,7"
                TextBox1.Text = "[m:124]"
                emoji_in()
            Case "5,7"
                TextBox1.Text = "[m:125]"
                emoji_in()
            Case "6,7"
                TextBox1.Text = "[m:19]"
                emoji_in()
            Case "7,7"
                TextBox1.Text = "[m:20]"
                emoji_in()
            Case "8,7"
                TextBox1.Text = "[m:26]"
                emoji_in()
            Case "9,7"
                TextBox1.Text = "[m:27]"
                emoji_in()
            Case "10,7"
                TextBox1.Text = "[m:133]"
                emoji_in()
            Case "11,7"
                TextBox1.Text = "[m:28]"
                emoji_in()
            Case "12,7"
                TextBox1.Text = "[m:81]"
                emoji_in()
            Case "13,7"
                TextBox1.Text = "[m:32]"
                emoji_in()
            Case "14,7"
                TextBox1.Text = "[m:152]"
                emoji_in()
            Case "15,7"
                TextBox1.Text = "[m:117]"
                emoji_in()
            Case "16,7"
                TextBox1.Text = "[m:135]"
                emoji_in()
            Case "17,7"
                TextBox1.Text = "[m:154]"
                emoji_in()
            Case "18,7"
                TextBox1.Text = "[m:100]"
                emoji_in()
            Case "19,7"
                TextBox1.Text = "[m:153]"
                emoji_in()
            ' Row 8 covers y 144 to 161. For example, a click at (250, 150) gives 250 \ 18 = 13
            ' and 150 \ 18 = 8, so the key is "13,8" and the code inserted is "[m:127]".
            Case "0,8"
                TextBox1.Text = "[m:197]"
                emoji_in()
            Case "1,8"
                TextBox1.Text = "[m:196]"
                emoji_in()
            Case "2,8"
                TextBox1.Text = "[m:33]"
                emoji_in()
            Case "3,8"
                TextBox1.Text = "[m:34]"
                emoji_in()
            Case "4,8"
                TextBox1.Text = "[m:35]"
                emoji_in()
            Case "5,8"
                TextBox1.Text = "[m:97]"
                emoji_in()
            Case "6,8"
                TextBox1.Text = "[m:180]"
                emoji_in()
            Case "7,8"
                TextBox1.Text = "[m:84]"
                emoji_in()
            Case "8,8"
                TextBox1.Text = "[m:96]"
                emoji_in()
            Case "9,8"
                TextBox1.Text = "[m:181]"
                emoji_in()
            Case "10,8"
                TextBox1.Text = "[m:136]"
                emoji_in()
            Case "11,8"
                TextBox1.Text = "[m:83]"
                emoji_in()
            Case "12,8"
                TextBox1.Text = "[m:212]"
                emoji_in()
            Case "13,8"
                TextBox1.Text = "[m:127]"
                emoji_in()
            Case "14,8"
                TextBox1.Text = "[m:128]"
                emoji_in()
            Case "15,8"
                TextBox1.Text = "[m:129]"
                emoji_in()
            Case "16,8"
                TextBox1.Text = "[m:130]"
                emoji_in()
            Case "17,8"
                TextBox1.Text = "[m:131]"
                emoji_in()
            Case "18,8"
                TextBox1.Text = "[m:143]"
                emoji_in()
            Case "19,8"
                TextBox1.Text = "[m:144]"
                emoji_in()
            ' Row 9 covers y 162 to 179. A click at (90, 170) gives 90 \ 18 = 5 and 170 \ 18 = 9,
            ' so the key is "5,9" and the code inserted is "[m:179]".
            Case "0,9"
                TextBox1.Text = "[m:160]"
                emoji_in()
            Case "1,9"
                TextBox1.Text = "[m:162]"
                emoji_in()
            Case "2,9"
                TextBox1.Text = "[m:176]"
                emoji_in()
            Case "3,9"
                TextBox1.Text = "[m:177]"
                emoji_in()
            Case "4,9"
                TextBox1.Text = "[m:178]"
                emoji_in()
            Case "5,9"
                TextBox1.Text = "[m:179]"
                emoji_in()
            Case "6,9"
                TextBox1.Text = "[m:182]"
                emoji_in()
            Case "7,9"
                TextBox1.Text = "[m:183]"
                emoji_in()
            Case "8,9"
                TextBox1.Text = "[m:188]"
                emoji_in()
            Case "9,9"
                TextBox1.Text = "[m:203]"
                emoji_in()
            Case "10,9"
                TextBox1.Text = "[m:189]"
                emoji_in()
            Case "11,9"
                TextBox1.Text = "[m:192]"
                emoji_in()
            Case "12,9"
                TextBox1.Text = "[m:190]"
                emoji_in()
            Case "13,9"
                TextBox1.Text = "[m:194]"
                emoji_in()
            Case "14,9"
                TextBox1.Text = "[m:195]"
                emoji_in()
            Case "15,9"
                TextBox1.Text = "[m:198]"
                emoji_in()
            Case "16,9"
                TextBox1.Text = "[m:199]"
                emoji_in()
            Case "17,9"
                TextBox1.Text = "[m:200]"
                emoji_in()
            Case "18,9"
                TextBox1.Text = "[m:85]"
                emoji_in()
            Case "19,9"
                TextBox1.Text = "[m:132]"
                emoji_in()
            ' Row 10 covers y 180 to 197. For example, a click at (300, 190) gives 300 \ 18 = 16
            ' and 190 \ 18 = 10, so the key is "16,10" and the code inserted is "[m:139]".
            Case "0,10"
                TextBox1.Text = "[m:64]"
                emoji_in()
            Case "1,10"
                TextBox1.Text = "[m:70]"
                emoji_in()
            Case "2,10"
                TextBox1.Text = "[m:165]"
                emoji_in()
            Case "3,10"
                TextBox1.Text = "[m:166]"
                emoji_in()
            Case "4,10"
                TextBox1.Text = "[m:167]"
                emoji_in()
            Case "5,10"
                TextBox1.Text = "[m:168]"
                emoji_in()
            Case "6,10"
                TextBox1.Text = "[m:169]"
                emoji_in()
            Case "7,10"
                TextBox1.Text = "[m:170]"
                emoji_in()
            Case "8,10"
                TextBox1.Text = "[m:171]"
                emoji_in()
            Case "9,10"
                TextBox1.Text = "[m:172]"
                emoji_in()
            Case "10,10"
                TextBox1.Text = "[m:173]"
                emoji_in()
            Case "11,10"
                TextBox1.Text = "[m:174]"
                emoji_in()
            Case "12,10"
                TextBox1.Text = "[m:175]"
                emoji_in()
            Case "13,10"
                TextBox1.Text = "[m:164]"
                emoji_in()
            Case "14,10"
                TextBox1.Text = "[m:163]"
                emoji_in()
            Case "15,10"
                TextBox1.Text = "[m:126]"
                emoji_in()
            Case "16,10"
                TextBox1.Text = "[m:139]"
                emoji_in()
            Case "17,10"
                TextBox1.Text = "[m:140]"
                emoji_in()
            Case "18,10"
                TextBox1.Text = "[m:151]"
                emoji_in()
            Case "19,10"
                TextBox1.Text = "[m:219]"
                emoji_in()
            ' Row 11 covers y 198 to 215 and is the last row mapped across all 20 columns. A click
            ' at (359, 215) gives 359 \ 18 = 19 and 215 \ 18 = 11, so the key is "19,11" and the
            ' code inserted is "[m:220]".
            Case "0,11"
                TextBox1.Text = "[m:217]"
                emoji_in()
            Case "1,11"
                TextBox1.Text = "[m:224]"
                emoji_in()
            Case "2,11"
                TextBox1.Text = "[m:225]"
                emoji_in()
            Case "3,11"
                TextBox1.Text = "[m:159]"
                emoji_in()
            Case "4,11"
                TextBox1.Text = "[m:45]"
                emoji_in()
            Case "5,11"
                TextBox1.Text = "[m:211]"
                emoji_in()
            Case "6,11"
                TextBox1.Text = "[m:36]"
                emoji_in()
            Case "7,11"
                TextBox1.Text = "[m:37]"
                emoji_in()
            Case "8,11"
                TextBox1.Text = "[m:38]"
                emoji_in()
            Case "9,11"
                TextBox1.Text = "[m:39]"
                emoji_in()
            Case "10,11"
                TextBox1.Text = "[m:155]"
                emoji_in()
            Case "11,11"
                TextBox1.Text = "[m:157]"
                emoji_in()
            Case "12,11"
                TextBox1.Text = "[m:158]"
                emoji_in()
            Case "13,11"
                TextBox1.Text = "[m:156]"
                emoji_in()
            Case "14,11"
                TextBox1.Text = "[m:161]"
                emoji_in()
            Case "15,11"
                TextBox1.Text = "[m:185]"
                emoji_in()
            Case "16,11"
                TextBox1.Text = "[m:186]"
                emoji_in()
            Case "17,11"
                TextBox1.Text = "[m:187]"
                emoji_in()
            Case "18,11"
                TextBox1.Text = "[m:216]"
                emoji_in()
            Case "19,11"
                TextBox1.Text = "[m:220]"
                emoji_in()
            ' Row 12 covers y 216 to 233, but only columns 0 to 5 are mapped, which is x 0 to 107.
            ' A click at (110, 220) gives 110 \ 18 = 6, so the key is "6,12". That key has no Case
            ' and shows the notice instead of inserting.
            Case "0,12"
                TextBox1.Text = "[m:221]"
                emoji_in()
            Case "1,12"
                TextBox1.Text = "[m:222]"
                emoji_in()
            Case "2,12"
                TextBox1.Text = "[m:223]"
                emoji_in()
            Case "3,12"
                TextBox1.Text = "[m:218]"
                emoji_in()
            Case "4,12"
                TextBox1.Text = "[m:213]"
                emoji_in()
            Case "5,12"
                TextBox1.Text = "[m:214]"
                ' "5,12" is the last mapped cell and covers x 90 to 107 and y 216 to 233. To map
                ' another cell in this row, add a Case such as "6,12" with the same two
                ' statements. Until then, clicks there stay in Case Else.
                emoji_in()
            ' Reached for row 12 columns 6 to 19, for column 20 and for row 13. The last two exist
            ' because 20 × 18 = 360 and 13 × 18 = 234 are smaller than the 364 × 240 box. TextBox1
            ' keeps the "x,y" key and the window stays open.
            Case Else
                ' MsgBox is modal, so this handler returns only after the user presses OK, and the
                ' picker then stays open for another try. The leftover "x,y" key in TextBox1 has
                ' no effect on the next click, because emoji_AreaClick overwrites TextBox1 before
                ' its Select Case reads it.
                MsgBox("絵文字のところでクリックされていません。", MsgBoxStyle.OkOnly, "絵文字")
        End Select
    End Sub
    ''' <summary>
    ''' Inserts TextBox1's code at the caret of listForm.contentText, replacing any selection there,
    ''' then closes the picker. One click inserts exactly one code.
    ''' </summary>
    Private Sub emoji_in()
        ' This replaces the user's clipboard content with the code. The True argument keeps the
        ' data on the clipboard after this application exits.
        Clipboard.SetDataObject(TextBox1.Text, True)
        ' The code is read back from the clipboard rather than straight from TextBox1, so
        ' contentText receives whatever the clipboard holds at this moment. A String passed to
        ' SetDataObject is offered in text format, which is the format the GetDataPresent check
        ' below tests for.
        Dim iData As IDataObject
        ' Clipboard calls need a single-threaded apartment thread. This method runs on the form's
        ' UI thread, inside the chain of calls that starts at the PictureBox1 click.
        iData = Clipboard.GetDataObject()
        ' If the clipboard holds no text, nothing is inserted, but the steps below still clear
        ' TextBox1 and close the window.
        If iData.GetDataPresent(DataFormats.Text) Then listForm.contentText.SelectedText = CType(iData.GetData(DataFormats.Text), String)
        ' Clearing here stops the next use from seeing a stale code.
        TextBox1.Text = ""
        ' Close comes last, after the insertion into listForm.contentText has happened. Control
        ' then returns through emoji_AreaClick, whose matched Case has no further statements, and
        ' through PictureBox1_MouseClick.
        Me.Close()
    End Sub
    ''' <summary>
    ''' Private, so only this form raises AreaClick and only emoji_AreaClick handles it.
    ''' </summary>
    Private Delegate Sub AreaClickEventHandler(ByVal x As Integer, ByVal y As Integer)
    ''' <summary>
    ''' emoji_AreaClick is attached through Handles Me.AreaClick. RaiseEvent in
    ''' PictureBox1_MouseClick calls it synchronously with the column and row, so the whole lookup,
    ''' insert and close sequence finishes before the mouse handler returns. Only the pixel
    ''' arithmetic lives in the mouse handler, and only the key mapping lives in emoji_AreaClick.
    ''' </summary>
    Private Event AreaClick As AreaClickEventHandler
    ''' <summary>
    ''' Number of columns in the emoji image. The cell width is derived from it, so changing it
    ''' moves every "x,y" key in emoji_AreaClick.
    ''' </summary>
    Private Const xDiv = 20
    ''' <summary>
    ''' Number of rows in the emoji image. The cell height is derived from it in the same way.
    ''' </summary>
    Private Const yDiv = 13
    ''' <summary>
    ''' The handler does not check e.Button, so any button that raises MouseClick on PictureBox1
    ''' picks a cell the same way. e.Location is relative to PictureBox1's client area, which makes
    ''' (0, 0) the top-left corner of the grid, not of the form.
    ''' </summary>
    Private Sub PictureBox1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.MouseClick
        ' sender is PictureBox1, because this handler is wired only to it. The cell sizes come
        ' from the control's current Width and Height, not from the image's own pixel size. The
        ' image therefore has to be displayed at the control's size for the keys to line up with
        ' the cells the user sees, and the cell size is recomputed on every click.
        Dim pic As PictureBox = CType(sender, PictureBox)
        ' Example: for the 364 × 240 box, CInt(364 / 20) = CInt(18.2) = 18 and CInt(240 / 13) =
        ' CInt(18.46) = 18. A click at (100, 50) gives 100 \ 18 = 5 and 50 \ 18 = 2, which is key
        ' "5,2", code "[m:137]". CInt rounds halves to even, so the width must be at least 11 and
        ' the height at least 7 for each divisor to stay above zero.
        RaiseEvent AreaClick(e.Location.X \ CInt(pic.Width / xDiv), e.Location.Y \ CInt(pic.Height / yDiv))
    End Sub
End Class
