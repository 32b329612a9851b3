Imports System.Data.OleDb
Imports System.IO.Directory
Imports System.IO.DriveInfo
Imports System.Math
Partial Module Modulo
    ''' <summary>
    ''' Rescales the category window and its controls from the sizes they have at one reference
    ''' resolution per aspect ratio to the current screen size. Widths are multiplied by W over the
    ''' reference width and heights by H over the reference height. Every branch repeats the same
    ''' base figures: the form at 364 by 434, the group boxes 335 wide, and the buttons 59 by 43. A
    ''' size changed in the designer therefore has to be copied into all seven branches.
    ''' </summary>
    Public Sub SCALA_RISOLUZIONE_FrmNewCat()

        ' In VB.NET both names in this Dim take the As Integer type, so W and H are whole pixel
        ' counts. The "/" operator still divides them as Double, so W / H gives a fraction such as
        ' 1.7786 rather than an integer quotient.
        Dim W, H As Integer
        ' Scala is Single so that the Double returned by Math.Round narrows to the same Single
        ' value as each F literal in the Case list. If it were Double, the labels would widen
        ' instead. 1.6F would then compare as 1.600000023841858, which never equals the Double
        ' 1.6, so that branch would not match.
        Dim Scala As Single

        ' My.Computer.Screen is the primary screen, and Bounds is its full area including the
        ' taskbar. The result therefore follows the primary monitor, whichever screen the window
        ' opens on.
        W = My.Computer.Screen.Bounds.Width
        H = My.Computer.Screen.Bounds.Height

        ' The ratio is rounded to two decimals so that resolutions of the same shape share one
        ' branch. For example, 1280/768 = 1.6667 becomes 1.67 and 1024/600 = 1.7067 becomes 1.71.
        ' Both 1366/768 = 1.7786 and 1920/1080 = 1.7778 become 1.78, while 1360/768 = 1.7708 falls
        ' to 1.77.
        Scala = Math.Round(W / H, 2)


        ' The case labels are Single literals, like Scala, so they match under any culture. There
        ' is no Case Else, so a ratio such as 2560/1080 = 2.37 leaves every control at its designer
        ' size.
        Select Case Scala
            ' Only the rounded ratio picks the branch, and the exact width and height are tested
            ' inside it. A screen of the matching shape but another size falls to the Else part.
            ' There the divisors are always that branch's own reference width and height.
            Case 1.6F
                ' At the reference resolution both factors are 1, so the designer sizes already
                ' apply and the method returns without touching any control.
                If W = 1280 And H = 800 Then
                    Exit Sub
                Else
                    ' The division yields a Double, and assigning it to the integer size property
                    ' rounds to the nearest whole number, with halves going to the even one. At
                    ' 1440 by 900 (ratio 1.60) the width is 364 * 1440 / 1280 = 409.5, stored as
                    ' 410. The height is 434 * 900 / 800 = 488.25, stored as 488. At 1920 by 1200
                    ' the form becomes 546 by 651.
                    FrmNewCat.Width = 364 * W / 1280
                    ' The height uses only H and the width only W, so each axis is scaled on its
                    ' own. At 1440 by 900 both factors agree: 1440/1280 = 900/800 = 1.125.
                    FrmNewCat.Height = 434 * H / 800

                    ' The child controls use the same two factors as the form, so their size
                    ' relative to the window is kept. GroupBox1, for instance, stays at 335/364 of
                    ' the form width.
                    FrmNewCat.GroupBox1.Width = 335 * W / 1280
                    ' GroupBox1's 81-pixel height scales with H alone, so at 1440 by 900 it
                    ' becomes 91.125, stored as 91.
                    FrmNewCat.GroupBox1.Height = 81 * H / 800
                    ' Each control gets two Location assignments in a row. The first keeps the
                    ' current Y and sets X to the width-scaled figure. The second builds a point
                    ' whose X is the height-scaled figure and whose Y is the X just written. After
                    ' the pair, GroupBox1 sits at X = 12 * H / 800 and Y = 22 * W / 1280. At 1440
                    ' by 900 that is 13.5, rounded to the even 14, and 24.75, rounded to 25.
                    FrmNewCat.GroupBox1.Location = New Point(22 * W / 1280, ((FrmNewCat.GroupBox1.Location.Y)))
                    ' This line reads Location.X only after the previous line has set it, so the
                    ' two lines depend on their order. Swapped, the control's earlier X, not the
                    ' width-scaled one, would end up in Y.
                    FrmNewCat.GroupBox1.Location = New Point(12 * H / 800, ((FrmNewCat.GroupBox1.Location.X)))

                    ' TxtNewCat follows the same pattern. Its width of 207 and height of 22 scale
                    ' with the two factors, and after its location pair it stands at X = 19 * H /
                    ' 800 and Y = 27 * W / 1280. At 1920 by 1200 the factor 1.5 gives 310.5,
                    ' rounded to the even 310, by 33, at (28.5 → 28, 40.5 → 40).
                    FrmNewCat.TxtNewCat.Width = 207 * W / 1280
                    FrmNewCat.TxtNewCat.Height = 22 * H / 800
                    FrmNewCat.TxtNewCat.Location = New Point(27 * W / 1280, ((FrmNewCat.TxtNewCat.Location.Y)))
                    FrmNewCat.TxtNewCat.Location = New Point(19 * H / 800, ((FrmNewCat.TxtNewCat.Location.X)))

                    ' Cmd_NewCat is 59 by 43 at the reference size. After its location pair its X
                    ' is 245 * H / 800 and its Y is 15 * W / 1280. At 1440 by 900 it lands at
                    ' (275.625 → 276, 16.875 → 17) with a size of 66.375 → 66 by 48.375 → 48.
                    FrmNewCat.Cmd_NewCat.Width = 59 * W / 1280
                    FrmNewCat.Cmd_NewCat.Height = 43 * H / 800
                    FrmNewCat.Cmd_NewCat.Location = New Point((15 * W / 1280), ((FrmNewCat.Cmd_NewCat.Location.Y)))
                    FrmNewCat.Cmd_NewCat.Location = New Point((245 * H / 800), ((FrmNewCat.Cmd_NewCat.Location.X)))

                    ' GroupBox2 uses the same width figure and factor as GroupBox1, so both boxes
                    ' stay equally wide at every resolution. Its Y after the location pair comes
                    ' from 109 * W / 1280, against 22 * W / 1280 for GroupBox1.
                    FrmNewCat.GroupBox2.Width = 335 * W / 1280
                    ' At 1440 by 900 GroupBox2's height becomes 286 * 1.125 = 321.75, stored as
                    ' 322.
                    FrmNewCat.GroupBox2.Height = 286 * H / 800
                    FrmNewCat.GroupBox2.Location = New Point(109 * W / 1280, ((FrmNewCat.GroupBox2.Location.Y)))
                    FrmNewCat.GroupBox2.Location = New Point(12 * H / 800, ((FrmNewCat.GroupBox2.Location.X)))

                    ' List_Cat shares the 207 width figure with TxtNewCat, so the list and the
                    ' text box stay equally wide. Its height of 256 becomes exactly 288 at 1440 by
                    ' 900.
                    FrmNewCat.List_Cat.Width = 207 * W / 1280
                    FrmNewCat.List_Cat.Height = 256 * H / 800
                    FrmNewCat.List_Cat.Location = New Point(20 * W / 1280, ((FrmNewCat.List_Cat.Location.Y)))
                    FrmNewCat.List_Cat.Location = New Point((19 * H / 800), ((FrmNewCat.List_Cat.Location.X)))

                    ' The four buttons from here on share width 59, height 43 and the same X
                    ' source, 245 scaled by the height factor. After their location pairs they
                    ' therefore share one X. Their Y values come from 20, 69, 142 and 191 scaled
                    ' by the width factor. At the reference size that leaves at least 49 pixels
                    ' between the tops of neighbours, more than the 43-pixel button height.
                    FrmNewCat.CmdModCat.Width = 59 * W / 1280
                    FrmNewCat.CmdModCat.Height = 43 * H / 800
                    FrmNewCat.CmdModCat.Location = New Point(20 * W / 1280, ((FrmNewCat.CmdModCat.Location.Y)))
                    FrmNewCat.CmdModCat.Location = New Point(245 * H / 800, ((FrmNewCat.CmdModCat.Location.X)))

                    FrmNewCat.CmdRemoveCat.Width = 59 * W / 1280
                    FrmNewCat.CmdRemoveCat.Height = 43 * H / 800
                    FrmNewCat.CmdRemoveCat.Location = New Point(69 * W / 1280, ((FrmNewCat.CmdRemoveCat.Location.Y)))
                    FrmNewCat.CmdRemoveCat.Location = New Point(245 * H / 800, ((FrmNewCat.CmdRemoveCat.Location.X)))

                    ' At 1440 by 900 this button ends at X = 245 * 900 / 800 = 275.625, rounded to
                    ' 276, and Y = 142 * 1440 / 1280 = 159.75, rounded to 160.
                    FrmNewCat.CmdUpCat.Width = 59 * W / 1280
                    FrmNewCat.CmdUpCat.Height = 43 * H / 800
                    FrmNewCat.CmdUpCat.Location = New Point(142 * W / 1280, ((FrmNewCat.CmdUpCat.Location.Y)))
                    FrmNewCat.CmdUpCat.Location = New Point(245 * H / 800, ((FrmNewCat.CmdUpCat.Location.X)))

                    FrmNewCat.CmdDownCat.Width = 59 * W / 1280
                    FrmNewCat.CmdDownCat.Height = 43 * H / 800
                    FrmNewCat.CmdDownCat.Location = New Point(191 * W / 1280, ((FrmNewCat.CmdDownCat.Location.Y)))
                    FrmNewCat.CmdDownCat.Location = New Point(245 * H / 800, ((FrmNewCat.CmdDownCat.Location.X)))

                End If
            ' Reference 1280 by 768. Because 800/480 also rounds to 1.67, an 800 by 480 screen
            ' lands here and is scaled by 0.625 on both axes.
            Case 1.67F
                If W = 1280 And H = 768 Then
                    Exit Sub
                Else
                    ' At 800 by 480 the form width is 364 * 800 / 1280 = 227.5, which rounds to
                    ' the even 228. The height is 434 * 480 / 768 = 271.25, stored as 271. Each
                    ' button becomes 36.875 by 26.875, stored as 37 by 27.
                    FrmNewCat.Width = 364 * W / 1280
                    FrmNewCat.Height = 434 * H / 768

                    FrmNewCat.GroupBox1.Width = 335 * W / 1280
                    FrmNewCat.GroupBox1.Height = 81 * H / 768
                    ' The location pairs here use the same figures as the 1.6 branch, with 768 as
                    ' the height divisor. GroupBox1 ends at X = 12 * H / 768 and Y = 22 * W /
                    ' 1280. At 800 by 480 that is 7.5 → 8 and 13.75 → 14.
                    FrmNewCat.GroupBox1.Location = New Point(22 * W / 1280, ((FrmNewCat.GroupBox1.Location.Y)))
                    FrmNewCat.GroupBox1.Location = New Point(12 * H / 768, ((FrmNewCat.GroupBox1.Location.X)))

                    FrmNewCat.TxtNewCat.Width = 207 * W / 1280
                    FrmNewCat.TxtNewCat.Height = 22 * H / 768
                    FrmNewCat.TxtNewCat.Location = New Point(27 * W / 1280, ((FrmNewCat.TxtNewCat.Location.Y)))
                    FrmNewCat.TxtNewCat.Location = New Point(19 * H / 768, ((FrmNewCat.TxtNewCat.Location.X)))

                    ' At 800 by 480 Cmd_NewCat's location pair gives X = 245 * 0.625 = 153.125 →
                    ' 153 and Y = 15 * 0.625 = 9.375 → 9.
                    FrmNewCat.Cmd_NewCat.Width = 59 * W / 1280
                    FrmNewCat.Cmd_NewCat.Height = 43 * H / 768
                    FrmNewCat.Cmd_NewCat.Location = New Point((15 * W / 1280), ((FrmNewCat.Cmd_NewCat.Location.Y)))
                    FrmNewCat.Cmd_NewCat.Location = New Point((245 * H / 768), ((FrmNewCat.Cmd_NewCat.Location.X)))

                    FrmNewCat.GroupBox2.Width = 335 * W / 1280
                    FrmNewCat.GroupBox2.Height = 286 * H / 768
                    FrmNewCat.GroupBox2.Location = New Point(109 * W / 1280, ((FrmNewCat.GroupBox2.Location.Y)))
                    FrmNewCat.GroupBox2.Location = New Point(12 * H / 768, ((FrmNewCat.GroupBox2.Location.X)))

                    FrmNewCat.List_Cat.Width = 207 * W / 1280
                    FrmNewCat.List_Cat.Height = 256 * H / 768
                    FrmNewCat.List_Cat.Location = New Point(20 * W / 1280, ((FrmNewCat.List_Cat.Location.Y)))
                    FrmNewCat.List_Cat.Location = New Point((19 * H / 768), ((FrmNewCat.List_Cat.Location.X)))

                    FrmNewCat.CmdModCat.Width = 59 * W / 1280
                    FrmNewCat.CmdModCat.Height = 43 * H / 768
                    FrmNewCat.CmdModCat.Location = New Point(20 * W / 1280, ((FrmNewCat.CmdModCat.Location.Y)))
                    FrmNewCat.CmdModCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdModCat.Location.X)))

                    FrmNewCat.CmdRemoveCat.Width = 59 * W / 1280
                    FrmNewCat.CmdRemoveCat.Height = 43 * H / 768
                    FrmNewCat.CmdRemoveCat.Location = New Point(69 * W / 1280, ((FrmNewCat.CmdRemoveCat.Location.Y)))
                    FrmNewCat.CmdRemoveCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdRemoveCat.Location.X)))

                    FrmNewCat.CmdUpCat.Width = 59 * W / 1280
                    FrmNewCat.CmdUpCat.Height = 43 * H / 768
                    FrmNewCat.CmdUpCat.Location = New Point(142 * W / 1280, ((FrmNewCat.CmdUpCat.Location.Y)))
                    FrmNewCat.CmdUpCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdUpCat.Location.X)))

                    FrmNewCat.CmdDownCat.Width = 59 * W / 1280
                    FrmNewCat.CmdDownCat.Height = 43 * H / 768
                    FrmNewCat.CmdDownCat.Location = New Point(191 * W / 1280, ((FrmNewCat.CmdDownCat.Location.Y)))
                    FrmNewCat.CmdDownCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdDownCat.Location.X)))

                End If
            ' Reference 1024 by 600, whose ratio of 1.7067 rounds to 1.71. A 1280 by 750 screen
            ' would also land here and get a factor of 1.25 on both axes.
            Case 1.71F
                If W = 1024 And H = 600 Then
                    Exit Sub
                Else
                    ' At 1280 by 750 both factors are 1.25. The form width is 455, and the height
                    ' is 434 * 1.25 = 542.5, which rounds to the even 542, not 543. The same
                    ' midpoint rule applies to every control below whose scaled value ends in .5.
                    FrmNewCat.Width = 364 * W / 1024
                    FrmNewCat.Height = 434 * H / 600

                    ' At 1280 by 750 GroupBox1 becomes 335 * 1.25 = 418.75 → 419 wide and 81 *
                    ' 1.25 = 101.25 → 101 high.
                    FrmNewCat.GroupBox1.Width = 335 * W / 1024
                    FrmNewCat.GroupBox1.Height = 81 * H / 600
                    FrmNewCat.GroupBox1.Location = New Point(22 * W / 1024, ((FrmNewCat.GroupBox1.Location.Y)))
                    FrmNewCat.GroupBox1.Location = New Point(12 * H / 600, ((FrmNewCat.GroupBox1.Location.X)))

                    FrmNewCat.TxtNewCat.Width = 207 * W / 1024
                    FrmNewCat.TxtNewCat.Height = 22 * H / 600
                    FrmNewCat.TxtNewCat.Location = New Point(27 * W / 1024, ((FrmNewCat.TxtNewCat.Location.Y)))
                    FrmNewCat.TxtNewCat.Location = New Point(19 * H / 600, ((FrmNewCat.TxtNewCat.Location.X)))

                    FrmNewCat.Cmd_NewCat.Width = 59 * W / 1024
                    FrmNewCat.Cmd_NewCat.Height = 43 * H / 600
                    FrmNewCat.Cmd_NewCat.Location = New Point((15 * W / 1024), ((FrmNewCat.Cmd_NewCat.Location.Y)))
                    FrmNewCat.Cmd_NewCat.Location = New Point((245 * H / 600), ((FrmNewCat.Cmd_NewCat.Location.X)))

                    FrmNewCat.GroupBox2.Width = 335 * W / 1024
                    FrmNewCat.GroupBox2.Height = 286 * H / 600
                    FrmNewCat.GroupBox2.Location = New Point(109 * W / 1024, ((FrmNewCat.GroupBox2.Location.Y)))
                    FrmNewCat.GroupBox2.Location = New Point(12 * H / 600, ((FrmNewCat.GroupBox2.Location.X)))

                    ' At 1280 by 750 List_Cat becomes 207 * 1.25 = 258.75 → 259 wide and 256 *
                    ' 1.25 = 320 high.
                    FrmNewCat.List_Cat.Width = 207 * W / 1024
                    FrmNewCat.List_Cat.Height = 256 * H / 600
                    FrmNewCat.List_Cat.Location = New Point(20 * W / 1024, ((FrmNewCat.List_Cat.Location.Y)))
                    FrmNewCat.List_Cat.Location = New Point((19 * H / 600), ((FrmNewCat.List_Cat.Location.X)))

                    FrmNewCat.CmdModCat.Width = 59 * W / 1024
                    FrmNewCat.CmdModCat.Height = 43 * H / 600
                    FrmNewCat.CmdModCat.Location = New Point(20 * W / 1024, ((FrmNewCat.CmdModCat.Location.Y)))
                    FrmNewCat.CmdModCat.Location = New Point(245 * H / 600, ((FrmNewCat.CmdModCat.Location.X)))

                    FrmNewCat.CmdRemoveCat.Width = 59 * W / 1024
                    FrmNewCat.CmdRemoveCat.Height = 43 * H / 600
                    FrmNewCat.CmdRemoveCat.Location = New Point(69 * W / 1024, ((FrmNewCat.CmdRemoveCat.Location.Y)))
                    FrmNewCat.CmdRemoveCat.Location = New Point(245 * H / 600, ((FrmNewCat.CmdRemoveCat.Location.X)))

                    FrmNewCat.CmdUpCat.Width = 59 * W / 1024
                    FrmNewCat.CmdUpCat.Height = 43 * H / 600
                    FrmNewCat.CmdUpCat.Location = New Point(142 * W / 1024, ((FrmNewCat.CmdUpCat.Location.Y)))
                    FrmNewCat.CmdUpCat.Location = New Point(245 * H / 600, ((FrmNewCat.CmdUpCat.Location.X)))

                    ' The last button in this branch ends at X = 245 * H / 600 and Y = 191 * W /
                    ' 1024. At 1280 by 750 that is 306.25 → 306 and 238.75 → 239.
                    FrmNewCat.CmdDownCat.Width = 59 * W / 1024
                    FrmNewCat.CmdDownCat.Height = 43 * H / 600
                    FrmNewCat.CmdDownCat.Location = New Point(191 * W / 1024, ((FrmNewCat.CmdDownCat.Location.Y)))
                    FrmNewCat.CmdDownCat.Location = New Point(245 * H / 600, ((FrmNewCat.CmdDownCat.Location.X)))
                End If
            ' Reference 1024 by 768. The resolutions 800 by 600, 1280 by 960 and 1600 by 1200 also
            ' round to 1.33. They are scaled by 0.78125, 1.25 and 1.5625 respectively, the same
            ' factor on both axes.
            Case 1.33F
                If W = 1024 And H = 768 Then
                    Exit Sub
                Else
                    ' At 800 by 600 the factor is 800/1024 = 600/768 = 0.78125, so the form is
                    ' 284.375 → 284 by 339.0625 → 339. At 1600 by 1200 it is 568.75 → 569 by
                    ' 678.125 → 678.
                    FrmNewCat.Width = 364 * W / 1024
                    FrmNewCat.Height = 434 * H / 768

                    FrmNewCat.GroupBox1.Width = 335 * W / 1024
                    FrmNewCat.GroupBox1.Height = 81 * H / 768
                    FrmNewCat.GroupBox1.Location = New Point(22 * W / 1024, ((FrmNewCat.GroupBox1.Location.Y)))
                    FrmNewCat.GroupBox1.Location = New Point(12 * H / 768, ((FrmNewCat.GroupBox1.Location.X)))

                    FrmNewCat.TxtNewCat.Width = 207 * W / 1024
                    FrmNewCat.TxtNewCat.Height = 22 * H / 768
                    FrmNewCat.TxtNewCat.Location = New Point(27 * W / 1024, ((FrmNewCat.TxtNewCat.Location.Y)))
                    FrmNewCat.TxtNewCat.Location = New Point(19 * H / 768, ((FrmNewCat.TxtNewCat.Location.X)))

                    ' At 800 by 600 Cmd_NewCat shrinks to 59 * 0.78125 ≈ 46.09 → 46 by 43 *
                    ' 0.78125 ≈ 33.59 → 34. Its X becomes 245 * 600 / 768 ≈ 191.4 → 191.
                    FrmNewCat.Cmd_NewCat.Width = 59 * W / 1024
                    FrmNewCat.Cmd_NewCat.Height = 43 * H / 768
                    FrmNewCat.Cmd_NewCat.Location = New Point((15 * W / 1024), ((FrmNewCat.Cmd_NewCat.Location.Y)))
                    FrmNewCat.Cmd_NewCat.Location = New Point((245 * H / 768), ((FrmNewCat.Cmd_NewCat.Location.X)))

                    FrmNewCat.GroupBox2.Width = 335 * W / 1024
                    FrmNewCat.GroupBox2.Height = 286 * H / 768
                    FrmNewCat.GroupBox2.Location = New Point(109 * W / 1024, ((FrmNewCat.GroupBox2.Location.Y)))
                    FrmNewCat.GroupBox2.Location = New Point(12 * H / 768, ((FrmNewCat.GroupBox2.Location.X)))

                    FrmNewCat.List_Cat.Width = 207 * W / 1024
                    FrmNewCat.List_Cat.Height = 256 * H / 768
                    FrmNewCat.List_Cat.Location = New Point(20 * W / 1024, ((FrmNewCat.List_Cat.Location.Y)))
                    FrmNewCat.List_Cat.Location = New Point((19 * H / 768), ((FrmNewCat.List_Cat.Location.X)))

                    ' At 1280 by 960 CmdModCat becomes 73.75 → 74 by 53.75 → 54. Its location pair
                    ' places it at X = 245 * 1.25 = 306.25 → 306 and Y = 20 * 1.25 = 25.
                    FrmNewCat.CmdModCat.Width = 59 * W / 1024
                    FrmNewCat.CmdModCat.Height = 43 * H / 768
                    FrmNewCat.CmdModCat.Location = New Point(20 * W / 1024, ((FrmNewCat.CmdModCat.Location.Y)))
                    FrmNewCat.CmdModCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdModCat.Location.X)))

                    FrmNewCat.CmdRemoveCat.Width = 59 * W / 1024
                    FrmNewCat.CmdRemoveCat.Height = 43 * H / 768
                    FrmNewCat.CmdRemoveCat.Location = New Point(69 * W / 1024, ((FrmNewCat.CmdRemoveCat.Location.Y)))
                    FrmNewCat.CmdRemoveCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdRemoveCat.Location.X)))

                    FrmNewCat.CmdUpCat.Width = 59 * W / 1024
                    FrmNewCat.CmdUpCat.Height = 43 * H / 768
                    FrmNewCat.CmdUpCat.Location = New Point(142 * W / 1024, ((FrmNewCat.CmdUpCat.Location.Y)))
                    FrmNewCat.CmdUpCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdUpCat.Location.X)))

                    FrmNewCat.CmdDownCat.Width = 59 * W / 1024
                    FrmNewCat.CmdDownCat.Height = 43 * H / 768
                    FrmNewCat.CmdDownCat.Location = New Point(191 * W / 1024, ((FrmNewCat.CmdDownCat.Location.Y)))
                    FrmNewCat.CmdDownCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdDownCat.Location.X)))
                End If
            ' Reference 1280 by 1024, an exact ratio of 1.25. Any other 5:4 screen gets equal
            ' width and height factors, for example 1.25 at 1600 by 1280.
            Case 1.25F
                If W = 1280 And H = 1024 Then
                    Exit Sub
                Else
                    ' At 1600 by 1280 the form becomes 455 by 542.5, which rounds to 542. The
                    ' buttons become 73.75 → 74 by 53.75 → 54.
                    FrmNewCat.Width = 364 * W / 1280
                    FrmNewCat.Height = 434 * H / 1024

                    FrmNewCat.GroupBox1.Width = 335 * W / 1280
                    FrmNewCat.GroupBox1.Height = 81 * H / 1024
                    FrmNewCat.GroupBox1.Location = New Point(22 * W / 1280, ((FrmNewCat.GroupBox1.Location.Y)))
                    FrmNewCat.GroupBox1.Location = New Point(12 * H / 1024, ((FrmNewCat.GroupBox1.Location.X)))

                    FrmNewCat.TxtNewCat.Width = 207 * W / 1280
                    FrmNewCat.TxtNewCat.Height = 22 * H / 1024
                    FrmNewCat.TxtNewCat.Location = New Point(27 * W / 1280, ((FrmNewCat.TxtNewCat.Location.Y)))
                    FrmNewCat.TxtNewCat.Location = New Point(19 * H / 1024, ((FrmNewCat.TxtNewCat.Location.X)))

                    FrmNewCat.Cmd_NewCat.Width = 59 * W / 1280
                    FrmNewCat.Cmd_NewCat.Height = 43 * H / 1024
                    FrmNewCat.Cmd_NewCat.Location = New Point((15 * W / 1280), ((FrmNewCat.Cmd_NewCat.Location.Y)))
                    FrmNewCat.Cmd_NewCat.Location = New Point((245 * H / 1024), ((FrmNewCat.Cmd_NewCat.Location.X)))

                    FrmNewCat.GroupBox2.Width = 335 * W / 1280
                    FrmNewCat.GroupBox2.Height = 286 * H / 1024
                    FrmNewCat.GroupBox2.Location = New Point(109 * W / 1280, ((FrmNewCat.GroupBox2.Location.Y)))
                    FrmNewCat.GroupBox2.Location = New Point(12 * H / 1024, ((FrmNewCat.GroupBox2.Location.X)))

                    ' At 1600 by 1280 List_Cat becomes 258.75 → 259 by 320. After its location
                    ' pair it stands at X = 19 * 1280 / 1024 = 23.75 → 24 and Y = 20 * 1600 / 1280
                    ' = 25.
                    FrmNewCat.List_Cat.Width = 207 * W / 1280
                    FrmNewCat.List_Cat.Height = 256 * H / 1024
                    FrmNewCat.List_Cat.Location = New Point(20 * W / 1280, ((FrmNewCat.List_Cat.Location.Y)))
                    FrmNewCat.List_Cat.Location = New Point((19 * H / 1024), ((FrmNewCat.List_Cat.Location.X)))

                    FrmNewCat.CmdModCat.Width = 59 * W / 1280
                    FrmNewCat.CmdModCat.Height = 43 * H / 1024
                    FrmNewCat.CmdModCat.Location = New Point(20 * W / 1280, ((FrmNewCat.CmdModCat.Location.Y)))
                    FrmNewCat.CmdModCat.Location = New Point(245 * H / 1024, ((FrmNewCat.CmdModCat.Location.X)))

                    FrmNewCat.CmdRemoveCat.Width = 59 * W / 1280
                    FrmNewCat.CmdRemoveCat.Height = 43 * H / 1024
                    FrmNewCat.CmdRemoveCat.Location = New Point(69 * W / 1280, ((FrmNewCat.CmdRemoveCat.Location.Y)))
                    FrmNewCat.CmdRemoveCat.Location = New Point(245 * H / 1024, ((FrmNewCat.CmdRemoveCat.Location.X)))

                    FrmNewCat.CmdUpCat.Width = 59 * W / 1280
                    FrmNewCat.CmdUpCat.Height = 43 * H / 1024
                    FrmNewCat.CmdUpCat.Location = New Point(142 * W / 1280, ((FrmNewCat.CmdUpCat.Location.Y)))
                    FrmNewCat.CmdUpCat.Location = New Point(245 * H / 1024, ((FrmNewCat.CmdUpCat.Location.X)))

                    ' With both factors at 1.25, CmdDownCat ends at X = 306.25 → 306 and Y =
                    ' 238.75 → 239. These match 1280 by 750 in the 1.71 branch because the factors
                    ' are the same.
                    FrmNewCat.CmdDownCat.Width = 59 * W / 1280
                    FrmNewCat.CmdDownCat.Height = 43 * H / 1024
                    FrmNewCat.CmdDownCat.Location = New Point(191 * W / 1280, ((FrmNewCat.CmdDownCat.Location.Y)))
                    FrmNewCat.CmdDownCat.Location = New Point(245 * H / 1024, ((FrmNewCat.CmdDownCat.Location.X)))
                End If

            ' Reference 1360 by 768. Its ratio of 1.7708 rounds to 1.77, which keeps it apart from
            ' 1366 by 768 in the next branch even though both are close to 16:9.
            Case 1.77F
                If W = 1360 And H = 768 Then
                    Exit Sub
                Else

                    ' Only the width divisor differs from the 1.78 branch: 1360 here against 1366
                    ' there, with 768 as the height divisor in both. At 2720 by 1536 both factors
                    ' are exactly 2, so the form becomes 728 by 868 and each button 118 by 86.
                    FrmNewCat.Width = 364 * W / 1360
                    FrmNewCat.Height = 434 * H / 768

                    FrmNewCat.GroupBox1.Width = 335 * W / 1360
                    FrmNewCat.GroupBox1.Height = 81 * H / 768
                    FrmNewCat.GroupBox1.Location = New Point(22 * W / 1360, ((FrmNewCat.GroupBox1.Location.Y)))
                    FrmNewCat.GroupBox1.Location = New Point(12 * H / 768, ((FrmNewCat.GroupBox1.Location.X)))

                    FrmNewCat.TxtNewCat.Width = 207 * W / 1360
                    FrmNewCat.TxtNewCat.Height = 22 * H / 768
                    FrmNewCat.TxtNewCat.Location = New Point(27 * W / 1360, ((FrmNewCat.TxtNewCat.Location.Y)))
                    FrmNewCat.TxtNewCat.Location = New Point(19 * H / 768, ((FrmNewCat.TxtNewCat.Location.X)))

                    ' At 2720 by 1536 Cmd_NewCat's location pair puts it at X = 245 * 2 = 490 and
                    ' Y = 15 * 2 = 30.
                    FrmNewCat.Cmd_NewCat.Width = 59 * W / 1360
                    FrmNewCat.Cmd_NewCat.Height = 43 * H / 768
                    FrmNewCat.Cmd_NewCat.Location = New Point((15 * W / 1360), ((FrmNewCat.Cmd_NewCat.Location.Y)))
                    FrmNewCat.Cmd_NewCat.Location = New Point((245 * H / 768), ((FrmNewCat.Cmd_NewCat.Location.X)))

                    FrmNewCat.GroupBox2.Width = 335 * W / 1360
                    FrmNewCat.GroupBox2.Height = 286 * H / 768
                    FrmNewCat.GroupBox2.Location = New Point(109 * W / 1360, ((FrmNewCat.GroupBox2.Location.Y)))
                    FrmNewCat.GroupBox2.Location = New Point(12 * H / 768, ((FrmNewCat.GroupBox2.Location.X)))

                    FrmNewCat.List_Cat.Width = 207 * W / 1360
                    FrmNewCat.List_Cat.Height = 256 * H / 768
                    FrmNewCat.List_Cat.Location = New Point(20 * W / 1360, ((FrmNewCat.List_Cat.Location.Y)))
                    FrmNewCat.List_Cat.Location = New Point((19 * H / 768), ((FrmNewCat.List_Cat.Location.X)))

                    FrmNewCat.CmdModCat.Width = 59 * W / 1360
                    FrmNewCat.CmdModCat.Height = 43 * H / 768
                    FrmNewCat.CmdModCat.Location = New Point((20 * W / 1360), ((FrmNewCat.CmdModCat.Location.Y)))
                    FrmNewCat.CmdModCat.Location = New Point((245 * H / 768), ((FrmNewCat.CmdModCat.Location.X)))

                    FrmNewCat.CmdRemoveCat.Width = 59 * W / 1360
                    FrmNewCat.CmdRemoveCat.Height = 43 * H / 768
                    FrmNewCat.CmdRemoveCat.Location = New Point(69 * W / 1360, ((FrmNewCat.CmdRemoveCat.Location.Y)))
                    FrmNewCat.CmdRemoveCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdRemoveCat.Location.X)))

                    FrmNewCat.CmdUpCat.Width = 59 * W / 1360
                    FrmNewCat.CmdUpCat.Height = 43 * H / 768
                    FrmNewCat.CmdUpCat.Location = New Point(142 * W / 1360, ((FrmNewCat.CmdUpCat.Location.Y)))
                    FrmNewCat.CmdUpCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdUpCat.Location.X)))

                    ' At 2720 by 1536 CmdDownCat ends at X = 490 and Y = 382, twice its reference
                    ' figures.
                    FrmNewCat.CmdDownCat.Width = 59 * W / 1360
                    FrmNewCat.CmdDownCat.Height = 43 * H / 768
                    FrmNewCat.CmdDownCat.Location = New Point(191 * W / 1360, ((FrmNewCat.CmdDownCat.Location.Y)))
                    FrmNewCat.CmdDownCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdDownCat.Location.X)))

                End If
            ' Reference 1366 by 768. This branch also receives 1280 by 720, 1600 by 900 and 1920
            ' by 1080, since each rounds to 1.78. At 1920 by 1080 the width factor is 1920/1366 ≈
            ' 1.406 and the height factor is 1080/768 ≈ 1.406. The form then becomes about 512 by
            ' 610, and each button about 83 by 60.
            Case 1.78F
                If W = 1366 And H = 768 Then
                    Exit Sub
                Else

                    ' At 1280 by 720 the form width is 364 * 1280 / 1366 ≈ 341.1, stored as 341,
                    ' and the height is 434 * 720 / 768 = 406.875, stored as 407. At 1600 by 900
                    ' it is 426.4 → 426 by 508.6 → 509. The two factors differ slightly here,
                    ' 0.937 against 0.9375 at 1280 by 720, because 1366/768 is not exactly
                    ' 1280/720.
                    FrmNewCat.Width = 364 * W / 1366
                    FrmNewCat.Height = 434 * H / 768

                    FrmNewCat.GroupBox1.Width = 335 * W / 1366
                    FrmNewCat.GroupBox1.Height = 81 * H / 768
                    FrmNewCat.GroupBox1.Location = New Point(22 * W / 1366, ((FrmNewCat.GroupBox1.Location.Y)))
                    FrmNewCat.GroupBox1.Location = New Point(12 * H / 768, ((FrmNewCat.GroupBox1.Location.X)))

                    FrmNewCat.TxtNewCat.Width = 207 * W / 1366
                    FrmNewCat.TxtNewCat.Height = 22 * H / 768
                    FrmNewCat.TxtNewCat.Location = New Point(27 * W / 1366, ((FrmNewCat.TxtNewCat.Location.Y)))
                    FrmNewCat.TxtNewCat.Location = New Point(19 * H / 768, ((FrmNewCat.TxtNewCat.Location.X)))

                    ' At 1280 by 720 Cmd_NewCat becomes 59 * 1280 / 1366 ≈ 55.3 → 55 wide and 43 *
                    ' 720 / 768 ≈ 40.3 → 40 high.
                    FrmNewCat.Cmd_NewCat.Width = 59 * W / 1366
                    FrmNewCat.Cmd_NewCat.Height = 43 * H / 768
                    FrmNewCat.Cmd_NewCat.Location = New Point((15 * W / 1366), ((FrmNewCat.Cmd_NewCat.Location.Y)))
                    FrmNewCat.Cmd_NewCat.Location = New Point((245 * H / 768), ((FrmNewCat.Cmd_NewCat.Location.X)))

                    ' At 1920 by 1080 GroupBox2 becomes 335 * 1920 / 1366 ≈ 470.9 → 471 wide and
                    ' 286 * 1080 / 768 ≈ 402.2 → 402 high.
                    FrmNewCat.GroupBox2.Width = 335 * W / 1366
                    FrmNewCat.GroupBox2.Height = 286 * H / 768
                    FrmNewCat.GroupBox2.Location = New Point(109 * W / 1366, ((FrmNewCat.GroupBox2.Location.Y)))
                    FrmNewCat.GroupBox2.Location = New Point(12 * H / 768, ((FrmNewCat.GroupBox2.Location.X)))

                    FrmNewCat.List_Cat.Width = 207 * W / 1366
                    FrmNewCat.List_Cat.Height = 256 * H / 768
                    FrmNewCat.List_Cat.Location = New Point(20 * W / 1366, ((FrmNewCat.List_Cat.Location.Y)))
                    FrmNewCat.List_Cat.Location = New Point((19 * H / 768), ((FrmNewCat.List_Cat.Location.X)))

                    ' At 1920 by 1080 CmdModCat's location pair gives X = 245 * 1080 / 768 ≈ 344.5
                    ' → 345 and Y = 20 * 1920 / 1366 ≈ 28.1 → 28.
                    FrmNewCat.CmdModCat.Width = 59 * W / 1366
                    FrmNewCat.CmdModCat.Height = 43 * H / 768
                    FrmNewCat.CmdModCat.Location = New Point((20 * W / 1366), ((FrmNewCat.CmdModCat.Location.Y)))
                    FrmNewCat.CmdModCat.Location = New Point((245 * H / 768), ((FrmNewCat.CmdModCat.Location.X)))

                    FrmNewCat.CmdRemoveCat.Width = 59 * W / 1366
                    FrmNewCat.CmdRemoveCat.Height = 43 * H / 768
                    FrmNewCat.CmdRemoveCat.Location = New Point(69 * W / 1366, ((FrmNewCat.CmdRemoveCat.Location.Y)))
                    FrmNewCat.CmdRemoveCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdRemoveCat.Location.X)))

                    FrmNewCat.CmdUpCat.Width = 59 * W / 1366
                    FrmNewCat.CmdUpCat.Height = 43 * H / 768
                    FrmNewCat.CmdUpCat.Location = New Point(142 * W / 1366, ((FrmNewCat.CmdUpCat.Location.Y)))
                    FrmNewCat.CmdUpCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdUpCat.Location.X)))

                    ' After this control the Select ends and the method returns. It calls no
                    ' layout or refresh method of its own.
                    FrmNewCat.CmdDownCat.Width = 59 * W / 1366
                    FrmNewCat.CmdDownCat.Height = 43 * H / 768
                    FrmNewCat.CmdDownCat.Location = New Point(191 * W / 1366, ((FrmNewCat.CmdDownCat.Location.Y)))
                    FrmNewCat.CmdDownCat.Location = New Point(245 * H / 768, ((FrmNewCat.CmdDownCat.Location.X)))

                End If

        End Select

    End Sub
End Module
