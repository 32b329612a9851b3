Partial Module Modulo
    ''' <summary>
    ''' Scales FrmAbout and its controls from one of seven reference resolutions, chosen by the
    ''' primary screen's aspect ratio. Each size or coordinate is multiplied by the current screen
    ''' dimension and divided by the reference dimension. Width-type values use the horizontal
    ''' factor and height-type values the vertical one, so the two axes scale independently. A
    ''' screen whose rounded ratio matches none of the cases leaves the form untouched, because
    ''' there is no Case Else.
    ''' </summary>
    Public Sub SCALA_RISOLUZIONE_FrmAbout()
        ' Both names are Integer, because an As clause covers every name before it. So the
        ' products such as 534 * Resolution_X are Integer arithmetic, and only the "/" in each
        ' formula produces a Double.
        Dim Resolution_X, Resolution_Y As Integer
        ' Math.Round returns a Double. Storing it here narrows it to Single, and the Case values
        ' below are Single literals of the same precision, so the equality tests compare like with
        ' like.
        Dim RapportoLarghezza_Altezza As Single
        ' My.Computer.Screen is the primary screen, and Bounds is its full area including the
        ' taskbar. On a multi-monitor setup the form is scaled for the primary screen even if it
        ' is shown elsewhere.
        Resolution_X = My.Computer.Screen.Bounds.Width()
        Resolution_Y = My.Computer.Screen.Bounds.Height()
        ' The ratio is rounded to two decimals so that nearby resolutions share one branch. For
        ' example, 1280/768 = 1.6667 gives 1.67 and 1024/600 = 1.7067 gives 1.71. Changing the
        ' precision would change which screens reach which branch.
        RapportoLarghezza_Altezza = Math.Round(Resolution_X / Resolution_Y, 2)
        ' Every branch has the same list of controls and the same design numbers; only the
        ' reference resolution differs. A control added or resized on the form must be updated in
        ' all seven branches.
        Select Case RapportoLarghezza_Altezza
            ' The F suffix keeps each Case value a Single. Without it, the Single 1.6 would be
            ' widened to Double and compared with the Double literal 1.6. These are not equal, so
            ' the 16:10 branch would never match.
            Case 1.6F
                ' The reference resolution itself needs no scaling. Every formula below would
                ' return its design number unchanged there, so the whole block is skipped. Any
                ' other 16:10 screen, such as 1440x900 or 1680x1050, is scaled from 1280x800.
                If (Resolution_X <> 1280) Or (Resolution_Y <> 800) Then
                    ' The Integer-by-Integer "/" yields a Double, which is rounded when stored in
                    ' the Integer property. For example, 534 * 1680 / 1280 = 700.875 gives 701.
                    FrmAbout.Width = ((534 * Resolution_X) / 1280)
                    ' Scaled with the vertical factor only. For example, 206 * 1050 / 800 =
                    ' 270.375 gives 270.
                    FrmAbout.Height = ((206 * Resolution_Y) / 800)

                    ' The picture box is resized with separate horizontal and vertical factors, so
                    ' its proportions follow the screen's rather than staying fixed.
                    FrmAbout.PictureBox1.Width = ((115 * Resolution_X) / 1280)
                    ' This uses the vertical factor only. For example, at 1440x900 it is 118 * 900
                    ' / 800 = 132.75, giving 133, while the width above gives 115 * 1440 / 1280 =
                    ' 129.375, giving 129.
                    FrmAbout.PictureBox1.Height = ((118 * Resolution_Y) / 800)
                    FrmAbout.PictureBox1.Location = New Point((22 * Resolution_X) / 1280, FrmAbout.PictureBox1.Location.Y)
                    FrmAbout.PictureBox1.Location = New Point((8 * Resolution_Y) / 800, FrmAbout.PictureBox1.Location.X)

                    ' At 1440x900 this width is 374 * 1440 / 1280 = 420.75, giving 421.
                    FrmAbout.GroupBox1.Width = ((374 * Resolution_X) / 1280)
                    ' At 1440x900 this is 156 * 900 / 800 = 175.5. Storing a Double in an Integer
                    ' rounds halves to the even neighbour, so the result is 176.
                    FrmAbout.GroupBox1.Height = ((156 * Resolution_Y) / 800)
                    FrmAbout.GroupBox1.Location = New Point((12 * Resolution_X) / 1280, FrmAbout.GroupBox1.Location.Y)
                    FrmAbout.GroupBox1.Location = New Point((142 * Resolution_Y) / 800, FrmAbout.GroupBox1.Location.X)
                    ' Labels and links are only repositioned; their size and font are left as
                    ' designed.
                    FrmAbout.LblApp.Location = New Point((18 * Resolution_X) / 1280, FrmAbout.LblApp.Location.Y)
                    FrmAbout.LblApp.Location = New Point((152 * Resolution_Y) / 800, FrmAbout.LblApp.Location.X)
                    FrmAbout.Label1.Location = New Point((58 * Resolution_X) / 1280, FrmAbout.Label1.Location.Y)
                    FrmAbout.Label1.Location = New Point((103 * Resolution_Y) / 800, FrmAbout.Label1.Location.X)
                    FrmAbout.Label7.Location = New Point((56 * Resolution_X) / 1280, FrmAbout.Label7.Location.Y)
                    FrmAbout.Label7.Location = New Point((179 * Resolution_Y) / 800, FrmAbout.Label7.Location.X)

                    ' LinkSite and LinkRbugs use the same design number 282 in their second
                    ' statement, so both get the same value there. Changing one of the two numbers
                    ' alone breaks that match.
                    FrmAbout.LinkSite.Location = New Point((103 * Resolution_X) / 1280, FrmAbout.LinkSite.Location.Y)
                    FrmAbout.LinkSite.Location = New Point((282 * Resolution_Y) / 800, FrmAbout.LinkSite.Location.X)
                    FrmAbout.LinkRbugs.Location = New Point((135 * Resolution_X) / 1280, FrmAbout.LinkRbugs.Location.Y)
                    FrmAbout.LinkRbugs.Location = New Point((282 * Resolution_Y) / 800, FrmAbout.LinkRbugs.Location.X)
                    ' The button is both resized and moved, using the same two factors as the
                    ' form.
                    FrmAbout.CmdChkVer.Width = ((169 * Resolution_X) / 1280)
                    ' At 1920x1200 this is 25 * 1200 / 800 = 37.5, which becomes 38 because halves
                    ' round to even. The width above gives 169 * 1920 / 1280 = 253.5, which
                    ' becomes 254 for the same reason.
                    FrmAbout.CmdChkVer.Height = ((25 * Resolution_Y) / 800)
                    FrmAbout.CmdChkVer.Location = New Point((124 * Resolution_X) / 1280, FrmAbout.CmdChkVer.Location.Y)
                    FrmAbout.CmdChkVer.Location = New Point((6 * Resolution_Y) / 800, FrmAbout.CmdChkVer.Location.X)
                End If

            ' 1280/768 = 1.6667 rounds to 1.67, so 1280x768 is both the reference and the only
            ' common size landing here.
            Case 1.67F
                ' This branch shares the horizontal reference 1280 with the 1.6 and 1.25 branches,
                ' and only the vertical divisor differs. At the same screen height, a 768 divisor
                ' yields larger heights than 800 would.
                If (Resolution_X <> 1280) Or (Resolution_Y <> 768) Then
                    ' At 1920x1152, whose ratio also rounds to 1.67, both factors are 1.5. The
                    ' width is 534 * 1920 / 1280 = 801 and the height is 206 * 1152 / 768 = 309,
                    ' so the form keeps its design proportions.
                    FrmAbout.Width = ((534 * Resolution_X) / 1280)
                    FrmAbout.Height = ((206 * Resolution_Y) / 768)

                    FrmAbout.PictureBox1.Width = ((115 * Resolution_X) / 1280)
                    FrmAbout.PictureBox1.Height = ((118 * Resolution_Y) / 768)
                    FrmAbout.PictureBox1.Location = New Point((22 * Resolution_X) / 1280, FrmAbout.PictureBox1.Location.Y)
                    FrmAbout.PictureBox1.Location = New Point((8 * Resolution_Y) / 768, FrmAbout.PictureBox1.Location.X)

                    ' At 1920x1152 the group box becomes 374 * 1.5 = 561 wide and 156 * 1.5 = 234
                    ' high, with no rounding needed.
                    FrmAbout.GroupBox1.Width = ((374 * Resolution_X) / 1280)
                    FrmAbout.GroupBox1.Height = ((156 * Resolution_Y) / 768)
                    FrmAbout.GroupBox1.Location = New Point((12 * Resolution_X) / 1280, FrmAbout.GroupBox1.Location.Y)
                    FrmAbout.GroupBox1.Location = New Point((142 * Resolution_Y) / 768, FrmAbout.GroupBox1.Location.X)
                    FrmAbout.LblApp.Location = New Point((18 * Resolution_X) / 1280, FrmAbout.LblApp.Location.Y)
                    FrmAbout.LblApp.Location = New Point((152 * Resolution_Y) / 768, FrmAbout.LblApp.Location.X)
                    FrmAbout.Label1.Location = New Point((58 * Resolution_X) / 1280, FrmAbout.Label1.Location.Y)
                    FrmAbout.Label1.Location = New Point((103 * Resolution_Y) / 768, FrmAbout.Label1.Location.X)
                    FrmAbout.Label7.Location = New Point((56 * Resolution_X) / 1280, FrmAbout.Label7.Location.Y)
                    FrmAbout.Label7.Location = New Point((179 * Resolution_Y) / 768, FrmAbout.Label7.Location.X)

                    FrmAbout.LinkSite.Location = New Point((103 * Resolution_X) / 1280, FrmAbout.LinkSite.Location.Y)
                    FrmAbout.LinkSite.Location = New Point((282 * Resolution_Y) / 768, FrmAbout.LinkSite.Location.X)
                    FrmAbout.LinkRbugs.Location = New Point((135 * Resolution_X) / 1280, FrmAbout.LinkRbugs.Location.Y)
                    FrmAbout.LinkRbugs.Location = New Point((282 * Resolution_Y) / 768, FrmAbout.LinkRbugs.Location.X)
                    ' At 1920x1152 this gives 169 * 1.5 = 253.5, which becomes 254. The height
                    ' below gives 25 * 1.5 = 37.5, which becomes 38, as halves round to even.
                    FrmAbout.CmdChkVer.Width = ((169 * Resolution_X) / 1280)
                    FrmAbout.CmdChkVer.Height = ((25 * Resolution_Y) / 768)
                    FrmAbout.CmdChkVer.Location = New Point((124 * Resolution_X) / 1280, FrmAbout.CmdChkVer.Location.Y)
                    FrmAbout.CmdChkVer.Location = New Point((6 * Resolution_Y) / 768, FrmAbout.CmdChkVer.Location.X)
                End If

            ' 1024/600 = 1.7067 rounds to 1.71.
            Case 1.71F
                ' The rounded ratio is 1.71 only when width divided by height lies roughly between
                ' 1.705 and 1.715, so just a narrow band of screens reaches this branch.
                If (Resolution_X <> 1024) Or (Resolution_Y <> 600) Then
                    ' At 2048x1200, whose ratio also rounds to 1.71, both factors are exactly 2.
                    ' The width becomes 534 * 2048 / 1024 = 1068 and the height 206 * 1200 / 600 =
                    ' 412.
                    FrmAbout.Width = ((534 * Resolution_X) / 1024)
                    FrmAbout.Height = ((206 * Resolution_Y) / 600)

                    FrmAbout.PictureBox1.Width = ((115 * Resolution_X) / 1024)
                    FrmAbout.PictureBox1.Height = ((118 * Resolution_Y) / 600)
                    FrmAbout.PictureBox1.Location = New Point((22 * Resolution_X) / 1024, FrmAbout.PictureBox1.Location.Y)
                    FrmAbout.PictureBox1.Location = New Point((8 * Resolution_Y) / 600, FrmAbout.PictureBox1.Location.X)

                    ' At 2048x1200 the group box doubles to 748 by 312.
                    FrmAbout.GroupBox1.Width = ((374 * Resolution_X) / 1024)
                    FrmAbout.GroupBox1.Height = ((156 * Resolution_Y) / 600)
                    FrmAbout.GroupBox1.Location = New Point((12 * Resolution_X) / 1024, FrmAbout.GroupBox1.Location.Y)
                    FrmAbout.GroupBox1.Location = New Point((142 * Resolution_Y) / 600, FrmAbout.GroupBox1.Location.X)
                    FrmAbout.LblApp.Location = New Point((18 * Resolution_X) / 1024, FrmAbout.LblApp.Location.Y)
                    FrmAbout.LblApp.Location = New Point((152 * Resolution_Y) / 600, FrmAbout.LblApp.Location.X)
                    FrmAbout.Label1.Location = New Point((58 * Resolution_X) / 1024, FrmAbout.Label1.Location.Y)
                    FrmAbout.Label1.Location = New Point((103 * Resolution_Y) / 600, FrmAbout.Label1.Location.X)
                    FrmAbout.Label7.Location = New Point((56 * Resolution_X) / 1024, FrmAbout.Label7.Location.Y)
                    FrmAbout.Label7.Location = New Point((179 * Resolution_Y) / 600, FrmAbout.Label7.Location.X)

                    FrmAbout.LinkSite.Location = New Point((103 * Resolution_X) / 1024, FrmAbout.LinkSite.Location.Y)
                    FrmAbout.LinkSite.Location = New Point((282 * Resolution_Y) / 600, FrmAbout.LinkSite.Location.X)
                    FrmAbout.LinkRbugs.Location = New Point((135 * Resolution_X) / 1024, FrmAbout.LinkRbugs.Location.Y)
                    FrmAbout.LinkRbugs.Location = New Point((282 * Resolution_Y) / 600, FrmAbout.LinkRbugs.Location.X)
                    ' At 1280x750, ratio 1.7067, this is 169 * 1280 / 1024 = 211.25, giving 211.
                    ' The height below is 25 * 750 / 600 = 31.25, giving 31.
                    FrmAbout.CmdChkVer.Width = ((169 * Resolution_X) / 1024)
                    FrmAbout.CmdChkVer.Height = ((25 * Resolution_Y) / 600)
                    FrmAbout.CmdChkVer.Location = New Point((124 * Resolution_X) / 1024, FrmAbout.CmdChkVer.Location.Y)
                    FrmAbout.CmdChkVer.Location = New Point((6 * Resolution_Y) / 600, FrmAbout.CmdChkVer.Location.X)
                End If

            ' The 4:3 sizes land here, for example 800x600, 1024x768, 1280x960 and 1600x1200, all
            ' scaled from 1024x768.
            Case 1.33F
                ' For example, at 1600x1200 the form width becomes 534 * 1600 / 1024 = 834.375,
                ' giving 834.
                If (Resolution_X <> 1024) Or (Resolution_Y <> 768) Then
                    ' Screens smaller than the reference shrink the form below its design size. At
                    ' 800x600 the width is 534 * 800 / 1024 = 417.1875, giving 417.
                    FrmAbout.Width = ((534 * Resolution_X) / 1024)
                    ' At 1600x1200 this is 206 * 1200 / 768 = 321.875, giving 322. At 800x600 it
                    ' is 206 * 600 / 768 = 160.9375, giving 161.
                    FrmAbout.Height = ((206 * Resolution_Y) / 768)

                    ' At 800x600 this is 115 * 800 / 1024 = 89.84, giving 90. The height below is
                    ' 118 * 600 / 768 = 92.1875, giving 92.
                    FrmAbout.PictureBox1.Width = ((115 * Resolution_X) / 1024)
                    FrmAbout.PictureBox1.Height = ((118 * Resolution_Y) / 768)
                    FrmAbout.PictureBox1.Location = New Point((22 * Resolution_X) / 1024, FrmAbout.PictureBox1.Location.Y)
                    FrmAbout.PictureBox1.Location = New Point((8 * Resolution_Y) / 768, FrmAbout.PictureBox1.Location.X)

                    ' At 800x600 the group box becomes 374 * 800 / 1024 = 292.1875, giving 292,
                    ' and 156 * 600 / 768 = 121.875, giving 122.
                    FrmAbout.GroupBox1.Width = ((374 * Resolution_X) / 1024)
                    FrmAbout.GroupBox1.Height = ((156 * Resolution_Y) / 768)
                    FrmAbout.GroupBox1.Location = New Point((12 * Resolution_X) / 1024, FrmAbout.GroupBox1.Location.Y)
                    FrmAbout.GroupBox1.Location = New Point((142 * Resolution_Y) / 768, FrmAbout.GroupBox1.Location.X)
                    FrmAbout.LblApp.Location = New Point((18 * Resolution_X) / 1024, FrmAbout.LblApp.Location.Y)
                    FrmAbout.LblApp.Location = New Point((152 * Resolution_Y) / 768, FrmAbout.LblApp.Location.X)
                    FrmAbout.Label1.Location = New Point((58 * Resolution_X) / 1024, FrmAbout.Label1.Location.Y)
                    FrmAbout.Label1.Location = New Point((103 * Resolution_Y) / 768, FrmAbout.Label1.Location.X)
                    FrmAbout.Label7.Location = New Point((56 * Resolution_X) / 1024, FrmAbout.Label7.Location.Y)
                    FrmAbout.Label7.Location = New Point((179 * Resolution_Y) / 768, FrmAbout.Label7.Location.X)

                    FrmAbout.LinkSite.Location = New Point((103 * Resolution_X) / 1024, FrmAbout.LinkSite.Location.Y)
                    FrmAbout.LinkSite.Location = New Point((282 * Resolution_Y) / 768, FrmAbout.LinkSite.Location.X)
                    FrmAbout.LinkRbugs.Location = New Point((135 * Resolution_X) / 1024, FrmAbout.LinkRbugs.Location.Y)
                    FrmAbout.LinkRbugs.Location = New Point((282 * Resolution_Y) / 768, FrmAbout.LinkRbugs.Location.X)
                    ' At 800x600 this is 169 * 800 / 1024 = 132.03, giving 132. The height below
                    ' is 25 * 600 / 768 = 19.53, giving 20.
                    FrmAbout.CmdChkVer.Width = ((169 * Resolution_X) / 1024)
                    FrmAbout.CmdChkVer.Height = ((25 * Resolution_Y) / 768)
                    FrmAbout.CmdChkVer.Location = New Point((124 * Resolution_X) / 1024, FrmAbout.CmdChkVer.Location.Y)
                    FrmAbout.CmdChkVer.Location = New Point((6 * Resolution_Y) / 768, FrmAbout.CmdChkVer.Location.X)
                End If

            ' 1280/1024 = 1.25 exactly, so only 5:4 screens reach this branch.
            Case 1.25F
                ' At 1600x1280 both factors are 1.25. The width is 534 * 1.25 = 667.5, which
                ' becomes 668, and the height is 206 * 1.25 = 257.5, which becomes 258, since
                ' halves round to the even neighbour.
                If (Resolution_X <> 1280) Or (Resolution_Y <> 1024) Then
                    FrmAbout.Width = ((534 * Resolution_X) / 1280)
                    FrmAbout.Height = ((206 * Resolution_Y) / 1024)

                    ' At 1600x1280 this is 115 * 1.25 = 143.75, giving 144. The height below is
                    ' 118 * 1.25 = 147.5, giving 148.
                    FrmAbout.PictureBox1.Width = ((115 * Resolution_X) / 1280)
                    FrmAbout.PictureBox1.Height = ((118 * Resolution_Y) / 1024)
                    FrmAbout.PictureBox1.Location = New Point((22 * Resolution_X) / 1280, FrmAbout.PictureBox1.Location.Y)
                    FrmAbout.PictureBox1.Location = New Point((8 * Resolution_Y) / 1024, FrmAbout.PictureBox1.Location.X)

                    ' At 1600x1280 this is 374 * 1.25 = 467.5, giving 468. The height below is
                    ' exactly 156 * 1.25 = 195.
                    FrmAbout.GroupBox1.Width = ((374 * Resolution_X) / 1280)
                    FrmAbout.GroupBox1.Height = ((156 * Resolution_Y) / 1024)
                    FrmAbout.GroupBox1.Location = New Point((12 * Resolution_X) / 1280, FrmAbout.GroupBox1.Location.Y)
                    FrmAbout.GroupBox1.Location = New Point((142 * Resolution_Y) / 1024, FrmAbout.GroupBox1.Location.X)
                    FrmAbout.LblApp.Location = New Point((18 * Resolution_X) / 1280, FrmAbout.LblApp.Location.Y)
                    FrmAbout.LblApp.Location = New Point((152 * Resolution_Y) / 1024, FrmAbout.LblApp.Location.X)
                    FrmAbout.Label1.Location = New Point((58 * Resolution_X) / 1280, FrmAbout.Label1.Location.Y)
                    FrmAbout.Label1.Location = New Point((103 * Resolution_Y) / 1024, FrmAbout.Label1.Location.X)
                    FrmAbout.Label7.Location = New Point((56 * Resolution_X) / 1280, FrmAbout.Label7.Location.Y)
                    FrmAbout.Label7.Location = New Point((179 * Resolution_Y) / 1024, FrmAbout.Label7.Location.X)

                    FrmAbout.LinkSite.Location = New Point((103 * Resolution_X) / 1280, FrmAbout.LinkSite.Location.Y)
                    FrmAbout.LinkSite.Location = New Point((282 * Resolution_Y) / 1024, FrmAbout.LinkSite.Location.X)
                    FrmAbout.LinkRbugs.Location = New Point((135 * Resolution_X) / 1280, FrmAbout.LinkRbugs.Location.Y)
                    FrmAbout.LinkRbugs.Location = New Point((282 * Resolution_Y) / 1024, FrmAbout.LinkRbugs.Location.X)
                    ' At 1600x1280 this is 169 * 1.25 = 211.25, giving 211. The height below is 25
                    ' * 1.25 = 31.25, giving 31.
                    FrmAbout.CmdChkVer.Width = ((169 * Resolution_X) / 1280)
                    FrmAbout.CmdChkVer.Height = ((25 * Resolution_Y) / 1024)
                    FrmAbout.CmdChkVer.Location = New Point((124 * Resolution_X) / 1280, FrmAbout.CmdChkVer.Location.Y)
                    FrmAbout.CmdChkVer.Location = New Point((6 * Resolution_Y) / 1024, FrmAbout.CmdChkVer.Location.X)
                End If

            ' 1360/768 = 1.7708 rounds to 1.77. Another screen reaches this branch only if its
            ' ratio also rounds to 1.77.
            Case 1.77F
                ' The rounded ratio is 1.77 only when width divided by height lies roughly between
                ' 1.765 and 1.775. The horizontal reference 1360 differs from the 1366 of the next
                ' branch, so the two branches give slightly different widths.
                If (Resolution_X <> 1360) Or (Resolution_Y <> 768) Then
                    ' At 2720x1536, ratio 1.7708, both factors are exactly 2. The width becomes
                    ' 534 * 2720 / 1360 = 1068 and the height 412.
                    FrmAbout.Width = ((534 * Resolution_X) / 1360)
                    ' The vertical divisor 768 is shared with the 1.67, 1.33 and 1.78 branches. At
                    ' a given screen height, all four produce the same heights and vertical
                    ' values.
                    FrmAbout.Height = ((206 * Resolution_Y) / 768)

                    FrmAbout.PictureBox1.Width = ((115 * Resolution_X) / 1360)
                    FrmAbout.PictureBox1.Height = ((118 * Resolution_Y) / 768)
                    FrmAbout.PictureBox1.Location = New Point((22 * Resolution_X) / 1360, FrmAbout.PictureBox1.Location.Y)
                    FrmAbout.PictureBox1.Location = New Point((8 * Resolution_Y) / 768, FrmAbout.PictureBox1.Location.X)

                    FrmAbout.GroupBox1.Width = ((374 * Resolution_X) / 1360)
                    FrmAbout.GroupBox1.Height = ((156 * Resolution_Y) / 768)
                    FrmAbout.GroupBox1.Location = New Point((12 * Resolution_X) / 1360, FrmAbout.GroupBox1.Location.Y)
                    FrmAbout.GroupBox1.Location = New Point((142 * Resolution_Y) / 768, FrmAbout.GroupBox1.Location.X)
                    FrmAbout.LblApp.Location = New Point((18 * Resolution_X) / 1360, FrmAbout.LblApp.Location.Y)
                    FrmAbout.LblApp.Location = New Point((152 * Resolution_Y) / 768, FrmAbout.LblApp.Location.X)
                    FrmAbout.Label1.Location = New Point((58 * Resolution_X) / 1360, FrmAbout.Label1.Location.Y)
                    FrmAbout.Label1.Location = New Point((103 * Resolution_Y) / 768, FrmAbout.Label1.Location.X)
                    FrmAbout.Label7.Location = New Point((56 * Resolution_X) / 1360, FrmAbout.Label7.Location.Y)
                    FrmAbout.Label7.Location = New Point((179 * Resolution_Y) / 768, FrmAbout.Label7.Location.X)

                    FrmAbout.LinkSite.Location = New Point((103 * Resolution_X) / 1360, FrmAbout.LinkSite.Location.Y)
                    FrmAbout.LinkSite.Location = New Point((282 * Resolution_Y) / 768, FrmAbout.LinkSite.Location.X)
                    FrmAbout.LinkRbugs.Location = New Point((135 * Resolution_X) / 1360, FrmAbout.LinkRbugs.Location.Y)
                    FrmAbout.LinkRbugs.Location = New Point((282 * Resolution_Y) / 768, FrmAbout.LinkRbugs.Location.X)
                    ' At 2720x1536 this doubles to 338, and the height below doubles to 50.
                    FrmAbout.CmdChkVer.Width = ((169 * Resolution_X) / 1360)
                    FrmAbout.CmdChkVer.Height = ((25 * Resolution_Y) / 768)
                    FrmAbout.CmdChkVer.Location = New Point((124 * Resolution_X) / 1360, FrmAbout.CmdChkVer.Location.Y)
                    FrmAbout.CmdChkVer.Location = New Point((6 * Resolution_Y) / 768, FrmAbout.CmdChkVer.Location.X)
                End If

            ' 1366/768 = 1.7786 and 1920/1080 = 1.7778 both round to 1.78. As a result, full 16:9
            ' screens such as 1600x900, 1920x1080 and 2560x1440 are scaled from 1366x768, not from
            ' 1360x768.
            Case 1.78F
                If (Resolution_X <> 1366) Or (Resolution_Y <> 768) Then
                    ' For example, at 1920x1080 the width is 534 * 1920 / 1366 = 750.57, giving
                    ' 751, and the height is 206 * 1080 / 768 = 289.69, giving 290.
                    FrmAbout.Width = ((534 * Resolution_X) / 1366)
                    FrmAbout.Height = ((206 * Resolution_Y) / 768)

                    ' At 1920x1080 this is 115 * 1920 / 1366 = 161.64, giving 162. The height
                    ' below is 118 * 1080 / 768 = 165.94, giving 166.
                    FrmAbout.PictureBox1.Width = ((115 * Resolution_X) / 1366)
                    FrmAbout.PictureBox1.Height = ((118 * Resolution_Y) / 768)
                    FrmAbout.PictureBox1.Location = New Point((22 * Resolution_X) / 1366, FrmAbout.PictureBox1.Location.Y)
                    FrmAbout.PictureBox1.Location = New Point((8 * Resolution_Y) / 768, FrmAbout.PictureBox1.Location.X)

                    ' At 1920x1080 this is 374 * 1920 / 1366 = 525.68, giving 526. The height
                    ' below is 156 * 1080 / 768 = 219.375, giving 219.
                    FrmAbout.GroupBox1.Width = ((374 * Resolution_X) / 1366)
                    FrmAbout.GroupBox1.Height = ((156 * Resolution_Y) / 768)
                    FrmAbout.GroupBox1.Location = New Point((12 * Resolution_X) / 1366, FrmAbout.GroupBox1.Location.Y)
                    FrmAbout.GroupBox1.Location = New Point((142 * Resolution_Y) / 768, FrmAbout.GroupBox1.Location.X)
                    FrmAbout.LblApp.Location = New Point((18 * Resolution_X) / 1366, FrmAbout.LblApp.Location.Y)
                    FrmAbout.LblApp.Location = New Point((152 * Resolution_Y) / 768, FrmAbout.LblApp.Location.X)
                    FrmAbout.Label1.Location = New Point((58 * Resolution_X) / 1366, FrmAbout.Label1.Location.Y)
                    FrmAbout.Label1.Location = New Point((103 * Resolution_Y) / 768, FrmAbout.Label1.Location.X)
                    FrmAbout.Label7.Location = New Point((56 * Resolution_X) / 1366, FrmAbout.Label7.Location.Y)
                    FrmAbout.Label7.Location = New Point((179 * Resolution_Y) / 768, FrmAbout.Label7.Location.X)

                    FrmAbout.LinkSite.Location = New Point((103 * Resolution_X) / 1366, FrmAbout.LinkSite.Location.Y)
                    FrmAbout.LinkSite.Location = New Point((282 * Resolution_Y) / 768, FrmAbout.LinkSite.Location.X)
                    FrmAbout.LinkRbugs.Location = New Point((135 * Resolution_X) / 1366, FrmAbout.LinkRbugs.Location.Y)
                    FrmAbout.LinkRbugs.Location = New Point((282 * Resolution_Y) / 768, FrmAbout.LinkRbugs.Location.X)
                    ' At 1920x1080 this is 169 * 1920 / 1366 = 237.54, giving 238. The height
                    ' below is 25 * 1080 / 768 = 35.16, giving 35.
                    FrmAbout.CmdChkVer.Width = ((169 * Resolution_X) / 1366)
                    FrmAbout.CmdChkVer.Height = ((25 * Resolution_Y) / 768)
                    FrmAbout.CmdChkVer.Location = New Point((124 * Resolution_X) / 1366, FrmAbout.CmdChkVer.Location.Y)
                    FrmAbout.CmdChkVer.Location = New Point((6 * Resolution_Y) / 768, FrmAbout.CmdChkVer.Location.X)
                End If

        End Select
    End Sub
End Module
