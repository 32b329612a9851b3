Imports System.Data.SqlClient

Partial Module Modulo

#Region "/////////////////////////////////////Studio Risoluzione//////////////////////////////////////"

    ''' <summary>
    ''' Fits the Home window, its four command buttons and ListView1 to the primary screen. Each
    ''' Case has a reference resolution. On exactly that resolution the fixed sizes (if any) are
    ''' final. On any other resolution with the same ratio every size is rescaled as value * actual
    ''' / reference, horizontal values by width and vertical values by height.
    ''' </summary>
    Sub SCALA_RISOLUZIONE()
        ' VB.NET gives every name in this list the type Integer, so the ratio below is not an
        ' integer quotient only because the / operator turns both operands into Double.
        Dim Larghezza, Altezza As Integer
        ' Math.Round returns a Double, and storing it here narrows it to Single. Every pixel
        ' assignment below also narrows a Double to Integer. All of these implicit conversions
        ' compile only with Option Strict Off, and the Double-to-Integer ones round halves to the
        ' even neighbour.
        Dim Risoluzione As Single
        ' Bounds is the whole screen, taskbar included, not the working area.
        Larghezza = My.Computer.Screen.Bounds.Width
        Altezza = My.Computer.Screen.Bounds.Height
        ' The / operator divides as floating point, and rounding to two places decides the branch.
        ' For example, 1366/768 = 1.7786 gives 1.78, 1360/768 = 1.7708 gives 1.77, 1024/600 =
        ' 1.7067 gives 1.71 and 1280/768 = 1.6667 gives 1.67. A screen whose ratio rounds to none
        ' of the listed values matches no Case, and with no Case Else the window and controls keep
        ' their current size.
        Risoluzione = Math.Round((Larghezza / Altezza), 2)
        ' A screen height of zero makes the quotient infinite or not-a-number. Neither matches any
        ' Case, so nothing is resized.
        Select Case Risoluzione
            ' These labels are Single literals, like Risoluzione, so they match under any culture.
            Case Is = 1.6F
                ' Scaling runs unless both width and height equal the reference 1280x800. This
                ' Case has no fixed block, so at 1280x800 Home keeps the size it already has.
                If Not Larghezza = 1280 Or Not Altezza = 800 Then
                    'Home
                    Home.Width = (1280 * Larghezza) / 1280
                    ' Each division gives a Double that is rounded to whole pixels when assigned.
                    ' For example, at 1440x900 (ratio 1.60) the height is 760 * 900 / 800 = 855,
                    ' and Cmd_NewCat becomes 59 * 1440 / 1280 = 66.4 -> 66 wide by 43 * 900 / 800
                    ' = 48.4 -> 48 high.
                    Home.Height = (760 * Altezza) / 800
                    'Cmd_NewCat
                    Home.Cmd_NewCat.Width = (59 * Larghezza) / 1280
                    ' All four buttons get the same scaled width and height. They differ only in
                    ' their horizontal reference offset, 12, 107, 172 and 237, so they stay in one
                    ' row at the same scaled top.
                    Home.Cmd_NewCat.Height = (43 * Altezza) / 800
                    ' The first line holds the scaled Y (40) in X; the second moves it into Y and
                    ' sets X (12), so the button ends at its designer place (12, 40), scaled.
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.Cmd_NewCat.Location.Y)
                    ' The second Point takes its Y from the X that the first line just wrote, so
                    ' the control's earlier location never reaches the result. Calling the routine
                    ' twice on the same screen gives the same place. The final X uses the height
                    ' ratio and the final Y uses the width ratio: at 1440x900 X is 12 * 900 / 800
                    ' = 13.5, which rounds to even 14, and Y is 40 * 1440 / 1280 = 45.
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((12 * Altezza) / 800, Home.Cmd_NewCat.Location.X)
                    'CmdNewApp
                    Home.CmdNewApp.Width = (59 * Larghezza) / 1280
                    Home.CmdNewApp.Height = (43 * Altezza) / 800
                    Home.CmdNewApp.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.CmdNewApp.Location.Y)
                    ' Same pair of steps as for Cmd_NewCat with offset 107. At 1440x900 the button
                    ' lands at (107 * 900 / 800 = 120.375 -> 120, 45).
                    Home.CmdNewApp.Location = New System.Drawing.Point((107 * Altezza) / 800, Home.CmdNewApp.Location.X)
                    'CmdModApp
                    Home.CmdModApp.Width = (59 * Larghezza) / 1280
                    Home.CmdModApp.Height = (43 * Altezza) / 800
                    Home.CmdModApp.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.CmdModApp.Location.Y)
                    ' At 1440x900, 172 * 900 / 800 = 193.5 rounds to even 194, so this button sits
                    ' at (194, 45).
                    Home.CmdModApp.Location = New System.Drawing.Point((172 * Altezza) / 800, Home.CmdModApp.Location.X)
                    'CmdRemoveApp
                    Home.CmdRemoveApp.Width = (59 * Larghezza) / 1280
                    Home.CmdRemoveApp.Height = (43 * Altezza) / 800
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.CmdRemoveApp.Location.Y)
                    ' At 1440x900, 237 * 900 / 800 = 266.625 -> 267, giving (267, 45).
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((237 * Altezza) / 800, Home.CmdRemoveApp.Location.X)
                    'ListView1
                    Home.ListView1.Width = (1252 * Larghezza) / 1280
                    ' ListView1 shows the half-to-even rounding on both sides. At 1440x900 the
                    ' width is 1252 * 1440 / 1280 = 1408.5 -> 1408 and the height is 620 * 900 /
                    ' 800 = 697.5 -> 698. The location becomes (13.5 -> 14, 112.5 -> 112).
                    Home.ListView1.Height = (620 * Altezza) / 800
                    Home.ListView1.Location = New System.Drawing.Point((100 * Larghezza) / 1280, Home.ListView1.Location.Y)
                    Home.ListView1.Location = New System.Drawing.Point((12 * Altezza) / 800, Home.ListView1.Location.X)
                End If

            ' Screens such as 1280x768 and 800x480 (800 / 480 = 1.6667) round to 1.67. From here
            ' on each Case first writes fixed sizes for Home and ListView1 only, so at the exact
            ' reference size the four buttons keep whatever size and place they already have.
            Case Is = 1.67F
                'Home
                Home.Width = 1280
                ' At exactly 1280x768 these values stay, so Home is as wide as the screen and 40
                ' pixels shorter than it.
                Home.Height = 728
                'ListView1
                Home.ListView1.Width = 1252
                Home.ListView1.Height = 588
                ' Whenever this block runs it overwrites every fixed value above. A new fixed size
                ' therefore affects only the reference screen, and the matching scaled line has to
                ' change with it.
                If Not Larghezza = 1280 Or Not Altezza = 768 Then
                    'Home
                    Home.Width = (1280 * Larghezza) / 1280
                    ' At 800x480 Home becomes 800 by 728 * 480 / 768 = 455.
                    Home.Height = (728 * Altezza) / 768
                    'Cmd_NewCat
                    Home.Cmd_NewCat.Width = (59 * Larghezza) / 1280
                    ' At 800x480 the button is 59 * 800 / 1280 = 36.875 -> 37 wide and 43 * 480 /
                    ' 768 = 26.875 -> 27 high.
                    Home.Cmd_NewCat.Height = (43 * Altezza) / 768
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.Cmd_NewCat.Location.Y)
                    ' At 800x480 the final place is (12 * 480 / 768 = 7.5 -> 8, 40 * 800 / 1280 =
                    ' 25).
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((12 * Altezza) / 768, Home.Cmd_NewCat.Location.X)
                    'CmdNewApp
                    Home.CmdNewApp.Width = (59 * Larghezza) / 1280
                    Home.CmdNewApp.Height = (43 * Altezza) / 768
                    Home.CmdNewApp.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.CmdNewApp.Location.Y)
                    Home.CmdNewApp.Location = New System.Drawing.Point((107 * Altezza) / 768, Home.CmdNewApp.Location.X)
                    'CmdModApp
                    Home.CmdModApp.Width = (59 * Larghezza) / 1280
                    Home.CmdModApp.Height = (43 * Altezza) / 768
                    Home.CmdModApp.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.CmdModApp.Location.Y)
                    Home.CmdModApp.Location = New System.Drawing.Point((172 * Altezza) / 768, Home.CmdModApp.Location.X)
                    'CmdRemoveApp
                    Home.CmdRemoveApp.Width = (59 * Larghezza) / 1280
                    Home.CmdRemoveApp.Height = (43 * Altezza) / 768
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.CmdRemoveApp.Location.Y)
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((237 * Altezza) / 768, Home.CmdRemoveApp.Location.X)
                    'ListView1
                    Home.ListView1.Width = (1252 * Larghezza) / 1280
                    ' At 800x480 ListView1 becomes 1252 * 800 / 1280 = 782.5 -> 782 by 588 * 480 /
                    ' 768 = 367.5 -> 368.
                    Home.ListView1.Height = (588 * Altezza) / 768
                    Home.ListView1.Location = New System.Drawing.Point((100 * Larghezza) / 1280, Home.ListView1.Location.Y)
                    ' At 800x480 the list ends at (8, 100 * 800 / 1280 = 62.5 -> 62), just below
                    ' the row of buttons at height 25 + 27.
                    Home.ListView1.Location = New System.Drawing.Point((12 * Altezza) / 768, Home.ListView1.Location.X)
                End If

            ' Reference 1024x600, where Home is 40 pixels shorter than the screen and ListView1 is
            ' 28 narrower than Home.
            Case Is = 1.71F
                'Home
                Home.Width = 1024
                Home.Height = 560
                'ListView1
                Home.ListView1.Width = 996
                Home.ListView1.Height = 420
                ' A screen of 2048x1200 (ratio 1.7067) runs this block with both factors equal to
                ' 2, so every reference value simply doubles.
                If Not Larghezza = 1024 Or Not Altezza = 600 Then
                    'Home
                    Home.Width = (1024 * Larghezza) / 1024
                    ' At 2048x1200 Home becomes 2048 by 560 * 1200 / 600 = 1120.
                    Home.Height = (560 * Altezza) / 600
                    'Cmd_NewCat
                    Home.Cmd_NewCat.Width = (59 * Larghezza) / 1024
                    Home.Cmd_NewCat.Height = (43 * Altezza) / 600
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((40 * Larghezza) / 1024, Home.Cmd_NewCat.Location.Y)
                    ' At 2048x1200 the buttons are 118 by 86, and the final X values are 24, 214,
                    ' 344 and 474 with Y at 80.
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((12 * Altezza) / 600, Home.Cmd_NewCat.Location.X)
                    'CmdNewApp
                    Home.CmdNewApp.Width = (59 * Larghezza) / 1024
                    Home.CmdNewApp.Height = (43 * Altezza) / 600
                    Home.CmdNewApp.Location = New System.Drawing.Point((40 * Larghezza) / 1024, Home.CmdNewApp.Location.Y)
                    Home.CmdNewApp.Location = New System.Drawing.Point((107 * Altezza) / 600, Home.CmdNewApp.Location.X)
                    'CmdModApp
                    Home.CmdModApp.Width = (59 * Larghezza) / 1024
                    Home.CmdModApp.Height = (43 * Altezza) / 600
                    Home.CmdModApp.Location = New System.Drawing.Point((40 * Larghezza) / 1024, Home.CmdModApp.Location.Y)
                    Home.CmdModApp.Location = New System.Drawing.Point((172 * Altezza) / 600, Home.CmdModApp.Location.X)
                    'CmdRemoveApp
                    Home.CmdRemoveApp.Width = (59 * Larghezza) / 1024
                    Home.CmdRemoveApp.Height = (43 * Altezza) / 600
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((40 * Larghezza) / 1024, Home.CmdRemoveApp.Location.Y)
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((237 * Altezza) / 600, Home.CmdRemoveApp.Location.X)
                    'ListView1
                    Home.ListView1.Width = (996 * Larghezza) / 1024
                    Home.ListView1.Height = (420 * Altezza) / 600
                    Home.ListView1.Location = New System.Drawing.Point((100 * Larghezza) / 1024, Home.ListView1.Location.Y)
                    ' At 2048x1200 ListView1 is 1992 by 840 and ends at (24, 100 * 2048 / 1024 =
                    ' 200).
                    Home.ListView1.Location = New System.Drawing.Point((12 * Altezza) / 600, Home.ListView1.Location.X)
                End If

            ' 4:3 screens such as 800x600, 1024x768, 1280x960 and 1600x1200 all round to 1.33 and
            ' come here.
            Case Is = 1.33F
                'Home
                Home.Width = 1024
                ' At exactly 1024x768 these values stay, so Home is 1024 wide and 40 pixels
                ' shorter than the screen.
                Home.Height = 728
                'ListView1
                Home.ListView1.Width = 996
                Home.ListView1.Height = 588
                ' Only the 1.33 branch sets these fonts. It sets them whether or not the
                ' resolution is the reference one, and the point size is never scaled with the
                ' screen.
                Home.ListView1.Font = New System.Drawing.Font("Tahoma", 9)
                Home.MenuStrip1.Font = New System.Drawing.Font("Tahoma", 9)
                ' At 800x600 Home becomes 800 by 728 * 600 / 768 = 568.75 -> 569, and ListView1
                ' becomes 996 * 800 / 1024 = 778.125 -> 778 by 588 * 600 / 768 = 459.375 -> 459.
                If Not Larghezza = 1024 Or Not Altezza = 768 Then
                    'Home
                    Home.Width = (1024 * Larghezza) / 1024
                    Home.Height = (728 * Altezza) / 768
                    'Cmd_NewCat
                    Home.Cmd_NewCat.Width = (59 * Larghezza) / 1024
                    ' At 800x600 each button is 59 * 800 / 1024 = 46.09 -> 46 wide and 43 * 600 /
                    ' 768 = 33.59 -> 34 high.
                    Home.Cmd_NewCat.Height = (43 * Altezza) / 768
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((40 * Larghezza) / 1024, Home.Cmd_NewCat.Location.Y)
                    ' At 800x600 Cmd_NewCat ends at (12 * 600 / 768 = 9.375 -> 9, 40 * 800 / 1024
                    ' = 31.25 -> 31).
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((12 * Altezza) / 768, Home.Cmd_NewCat.Location.X)
                    'CmdNewApp
                    Home.CmdNewApp.Width = (59 * Larghezza) / 1024
                    Home.CmdNewApp.Height = (43 * Altezza) / 768
                    Home.CmdNewApp.Location = New System.Drawing.Point((40 * Larghezza) / 1024, Home.CmdNewApp.Location.Y)
                    Home.CmdNewApp.Location = New System.Drawing.Point((107 * Altezza) / 768, Home.CmdNewApp.Location.X)
                    'CmdModApp
                    Home.CmdModApp.Width = (59 * Larghezza) / 1024
                    Home.CmdModApp.Height = (43 * Altezza) / 768
                    Home.CmdModApp.Location = New System.Drawing.Point((40 * Larghezza) / 1024, Home.CmdModApp.Location.Y)
                    Home.CmdModApp.Location = New System.Drawing.Point((172 * Altezza) / 768, Home.CmdModApp.Location.X)
                    'CmdRemoveApp
                    Home.CmdRemoveApp.Width = (59 * Larghezza) / 1024
                    Home.CmdRemoveApp.Height = (43 * Altezza) / 768
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((40 * Larghezza) / 1024, Home.CmdRemoveApp.Location.Y)
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((237 * Altezza) / 768, Home.CmdRemoveApp.Location.X)
                    'ListView1
                    Home.ListView1.Width = (996 * Larghezza) / 1024
                    Home.ListView1.Height = (588 * Altezza) / 768
                    Home.ListView1.Location = New System.Drawing.Point((100 * Larghezza) / 1024, Home.ListView1.Location.Y)
                    Home.ListView1.Location = New System.Drawing.Point((12 * Altezza) / 768, Home.ListView1.Location.X)
                End If

            ' 5:4 screens such as 1280x1024 and 1600x1280 round to 1.25. Here the fixed ListView1
            ' is 181 pixels narrower than Home.
            Case Is = 1.25F
                'Home
                Home.Width = 1280
                Home.Height = 984
                'ListView1
                Home.ListView1.Width = 1099
                Home.ListView1.Height = 862
                ' At 1600x1280 both factors are 1.25. Home becomes 1600 by 984 * 1.25 = 1230.
                If Not Larghezza = 1280 Or Not Altezza = 1024 Then
                    'Home
                    Home.Width = (1280 * Larghezza) / 1280
                    Home.Height = (984 * Altezza) / 1024
                    'Cmd_NewCat
                    Home.Cmd_NewCat.Width = (59 * Larghezza) / 1280
                    Home.Cmd_NewCat.Height = (43 * Altezza) / 1024
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.Cmd_NewCat.Location.Y)
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((12 * Altezza) / 1024, Home.Cmd_NewCat.Location.X)
                    'CmdNewApp
                    Home.CmdNewApp.Width = (59 * Larghezza) / 1280
                    Home.CmdNewApp.Height = (43 * Altezza) / 1024
                    Home.CmdNewApp.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.CmdNewApp.Location.Y)
                    Home.CmdNewApp.Location = New System.Drawing.Point((107 * Altezza) / 1024, Home.CmdNewApp.Location.X)
                    'CmdModApp
                    Home.CmdModApp.Width = (59 * Larghezza) / 1280
                    Home.CmdModApp.Height = (43 * Altezza) / 1024
                    Home.CmdModApp.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.CmdModApp.Location.Y)
                    Home.CmdModApp.Location = New System.Drawing.Point((172 * Altezza) / 1024, Home.CmdModApp.Location.X)
                    'CmdRemoveApp
                    Home.CmdRemoveApp.Width = (59 * Larghezza) / 1280
                    Home.CmdRemoveApp.Height = (43 * Altezza) / 1024
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((40 * Larghezza) / 1280, Home.CmdRemoveApp.Location.Y)
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((237 * Altezza) / 1024, Home.CmdRemoveApp.Location.X)
                    'ListView1
                    Home.ListView1.Width = (1099 * Larghezza) / 1280
                    ' At 1600x1280 ListView1 becomes 1099 * 1.25 = 1373.75 -> 1374 wide and 862 *
                    ' 1.25 = 1077.5 -> 1078 high, the latter rounded to the even neighbour.
                    Home.ListView1.Height = (862 * Altezza) / 1024
                    Home.ListView1.Location = New System.Drawing.Point((100 * Larghezza) / 1280, Home.ListView1.Location.Y)
                    ' At 1600x1280 the list ends at (12 * 1280 / 1024 = 15, 100 * 1600 / 1280 =
                    ' 125).
                    Home.ListView1.Location = New System.Drawing.Point((12 * Altezza) / 1024, Home.ListView1.Location.X)
                End If

            ' 1360x768 and 1366x768 get separate branches because their ratios round to different
            ' values, 1.77 and 1.78. A scaled size keeps the proportion of its own reference
            ' width.
            Case Is = 1.77F
                'Home
                Home.Width = 1360
                ' At exactly 1360x768 Home is the full screen width and 40 pixels shorter than the
                ' screen. ListView1 is 1170 by 606.
                Home.Height = 728
                'ListView1
                Home.ListView1.Width = 1170
                Home.ListView1.Height = 606
                ' A screen of 2720x1536 rounds to 1.77 and doubles every value here: Home becomes
                ' 2720 by 1456 and ListView1 2340 by 1212.
                If Not Larghezza = 1360 Or Not Altezza = 768 Then
                    'Home
                    Home.Width = (1360 * Larghezza) / 1360
                    Home.Height = (728 * Altezza) / 768
                    'Cmd_NewCat
                    Home.Cmd_NewCat.Width = (59 * Larghezza) / 1360
                    Home.Cmd_NewCat.Height = (43 * Altezza) / 768
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((40 * Larghezza) / 1360, Home.Cmd_NewCat.Location.Y)
                    ' At 2720x1536 Cmd_NewCat is 118 by 86 and ends at (12 * 1536 / 768 = 24, 40 *
                    ' 2720 / 1360 = 80).
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((12 * Altezza) / 768, Home.Cmd_NewCat.Location.X)
                    'CmdNewApp
                    Home.CmdNewApp.Width = (59 * Larghezza) / 1360
                    Home.CmdNewApp.Height = (43 * Altezza) / 768
                    Home.CmdNewApp.Location = New System.Drawing.Point((40 * Larghezza) / 1360, Home.CmdNewApp.Location.Y)
                    Home.CmdNewApp.Location = New System.Drawing.Point((107 * Altezza) / 768, Home.CmdNewApp.Location.X)
                    'CmdModApp
                    Home.CmdModApp.Width = (59 * Larghezza) / 1360
                    Home.CmdModApp.Height = (43 * Altezza) / 768
                    Home.CmdModApp.Location = New System.Drawing.Point((40 * Larghezza) / 1360, Home.CmdModApp.Location.Y)
                    Home.CmdModApp.Location = New System.Drawing.Point((172 * Altezza) / 768, Home.CmdModApp.Location.X)
                    'CmdRemoveApp
                    Home.CmdRemoveApp.Width = (59 * Larghezza) / 1360
                    Home.CmdRemoveApp.Height = (43 * Altezza) / 768
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((40 * Larghezza) / 1360, Home.CmdRemoveApp.Location.Y)
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((237 * Altezza) / 768, Home.CmdRemoveApp.Location.X)
                    'ListView1
                    Home.ListView1.Width = (1170 * Larghezza) / 1360
                    Home.ListView1.Height = (606 * Altezza) / 768
                    Home.ListView1.Location = New System.Drawing.Point((100 * Larghezza) / 1360, Home.ListView1.Location.Y)
                    ' At 2720x1536 ListView1 ends at (24, 100 * 2720 / 1360 = 200).
                    Home.ListView1.Location = New System.Drawing.Point((12 * Altezza) / 768, Home.ListView1.Location.X)
                End If

            ' Screens such as 1280x720 and 1920x1080 (ratio 1.7778) also round to 1.78 and take
            ' this branch, which scales against 1366 even though their width differs from it.
            Case Is = 1.78F
                'Home
                Home.Width = 1366
                ' The fixed ListView1 size here is the same 1170x606 as in the 1.77 branch, so on
                ' a 1366x768 screen it is 196 pixels narrower than Home.
                Home.Height = 728
                'ListView1
                Home.ListView1.Width = 1170
                Home.ListView1.Height = 606
                ' Both Or operands are Not-equal tests, so the block is skipped only when both
                ' dimensions match 1366x768.
                If Not Larghezza = 1366 Or Not Altezza = 768 Then
                    'Home
                    Home.Width = (1366 * Larghezza) / 1366
                    ' At 1920x1080 Home becomes 1920 by 728 * 1080 / 768 = 1023.75 -> 1024.
                    Home.Height = (728 * Altezza) / 768
                    'Cmd_NewCat
                    Home.Cmd_NewCat.Width = (59 * Larghezza) / 1366
                    ' At 1920x1080 the button is 59 * 1920 / 1366 = 82.93 -> 83 wide and 43 * 1080
                    ' / 768 = 60.47 -> 60 high.
                    Home.Cmd_NewCat.Height = (43 * Altezza) / 768
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((40 * Larghezza) / 1366, Home.Cmd_NewCat.Location.Y)
                    ' At 1920x1080 Cmd_NewCat ends at (12 * 1080 / 768 = 16.875 -> 17, 40 * 1920 /
                    ' 1366 = 56.22 -> 56).
                    Home.Cmd_NewCat.Location = New System.Drawing.Point((12 * Altezza) / 768, Home.Cmd_NewCat.Location.X)
                    'CmdNewApp
                    Home.CmdNewApp.Width = (59 * Larghezza) / 1366
                    Home.CmdNewApp.Height = (43 * Altezza) / 768
                    Home.CmdNewApp.Location = New System.Drawing.Point((40 * Larghezza) / 1366, Home.CmdNewApp.Location.Y)
                    Home.CmdNewApp.Location = New System.Drawing.Point((107 * Altezza) / 768, Home.CmdNewApp.Location.X)
                    'CmdModApp
                    Home.CmdModApp.Width = (59 * Larghezza) / 1366
                    Home.CmdModApp.Height = (43 * Altezza) / 768
                    Home.CmdModApp.Location = New System.Drawing.Point((40 * Larghezza) / 1366, Home.CmdModApp.Location.Y)
                    Home.CmdModApp.Location = New System.Drawing.Point((172 * Altezza) / 768, Home.CmdModApp.Location.X)
                    'CmdRemoveApp
                    Home.CmdRemoveApp.Width = (59 * Larghezza) / 1366
                    Home.CmdRemoveApp.Height = (43 * Altezza) / 768
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((40 * Larghezza) / 1366, Home.CmdRemoveApp.Location.Y)
                    Home.CmdRemoveApp.Location = New System.Drawing.Point((237 * Altezza) / 768, Home.CmdRemoveApp.Location.X)
                    'ListView1
                    Home.ListView1.Width = (1170 * Larghezza) / 1366
                    ' At 1920x1080 ListView1 becomes 1170 * 1920 / 1366 = 1644.51 -> 1645 by 606 *
                    ' 1080 / 768 = 852.19 -> 852.
                    Home.ListView1.Height = (606 * Altezza) / 768
                    Home.ListView1.Location = New System.Drawing.Point((100 * Larghezza) / 1366, Home.ListView1.Location.Y)
                    ' At 1920x1080 the list ends at (17, 100 * 1920 / 1366 = 140.56 -> 141). No
                    ' branch clamps any result, so on a screen far from its reference the values
                    ' grow or shrink without bound.
                    Home.ListView1.Location = New System.Drawing.Point((12 * Altezza) / 768, Home.ListView1.Location.X)
                End If
        End Select
    End Sub

#End Region

End Module
