Partial Module Modulo
#Region "Scalatura Form"
    'Ridimensiona il pannello Form_NewApp, i pulsanti e le etichette in base alle dimensioni dello schermo 
	Public Sub SCALA_RISOLUZIONE_Form_NewApp()
        ' The dialog's layout is scaled only when two things hold. The screen's width/height
        ' ratio, rounded to two decimals, must equal one of the seven Case values below. The
        ' screen must also not be exactly that ratio's reference size (1280x800, 1280x768,
        ' 1024x600, 1024x768, 1280x1024, 1360x768 or 1366x768). Any other ratio, such as 1.5 or
        ' 2.33, falls through the Select and leaves the designer layout as it is.
        Dim Width, Height As Integer
        ' RisolOrig is the only value the Select tests, while Width and Height stay raw pixel
        ' counts from which every scaled size below is computed.
        Dim RisolOrig As Single
        ' My.Computer.Screen is the primary screen, and Bounds is its full size including the
        ' taskbar, not the working area. A dialog shown on a second monitor is still scaled for
        ' the primary one.
        Width = My.Computer.Screen.Bounds.Width
        ' Both sizes are read once per call. If the resolution changes while the dialog is open,
        ' the layout keeps the old scaling until this routine runs again.
        Height = My.Computer.Screen.Bounds.Height
        ' Integer / Integer in Visual Basic yields a Double, so this is a real ratio, not integer
        ' division. Math.Round uses banker's rounding to two decimals. For example, 1366/768 =
        ' 1.7786 gives 1.78, 1360/768 = 1.7708 gives 1.77, 1024/600 = 1.7067 gives 1.71 and
        ' 1280/768 = 1.6667 gives 1.67. A height of zero gives Infinity or NaN rather than an
        ' exception, and then no Case matches.
        RisolOrig = Math.Round(Width / Height, 2)
        ' RisolOrig must stay a Single so that it compares equal to the Single literals below. If
        ' it were a Double, 1.6F would widen to 1.6000000238… and never match the rounded 1.6.
        Select Case RisolOrig
            ' Reference 1280x800. Any 16:10 screen lands here, for example 1440x900, 1680x1050 or
            ' 1920x1200.
            Case 1.6F
                ' Not binds looser than =, so this reads (Width <> 1280) Or (Height <> 800). At
                ' exactly the reference size the designer values are already right and nothing is
                ' touched.
                If Not Width = 1280 Or Not Height = 800 Then
                    ' Each size is its designer value times the screen size over the reference
                    ' size. The Double result is rounded to the nearest Integer, with halves going
                    ' to even, when it is assigned. For example, on 1920x1200 the dialog becomes
                    ' 304*1920/1280 = 456 wide and 374*1200/800 = 561 high. Sizes come from fixed
                    ' constants, not from the current size, so calling this again does not
                    ' compound the scaling.
                    Form_NewApp.Width = 304 * Width / 1280
                    ' On 1440x900 this gives 374*900/800 = 420.75, so 421, and the width above is
                    ' 304*1440/1280 = 342. Width and Height are the outer size of the window. The
                    ' title bar and borders keep their system size, so the client area does not
                    ' grow by exactly the same factor as the controls inside it.
                    Form_NewApp.Height = 374 * Height / 800

                    ' Widths scale by the horizontal factor and heights by the vertical one.
                    ' Because the ratio matched to two decimals, the two factors are nearly equal.
                    ' On 1920x1080 in the 1.78 case they are 1920/1366 = 1.4056 and 1080/768 =
                    ' 1.4063.
                    Form_NewApp.GroupBox1.Width = 279 * Width / 1280
                    ' On 1440x900 the group box becomes 279*1440/1280 = 313.875, giving 314 wide,
                    ' and 250*900/800 = 281.25, giving 281 high. It stays inside the 342x421
                    ' dialog because both are multiplied by the same factors.
                    Form_NewApp.GroupBox1.Height = 250 * Height / 800
                    ' New Point takes Integer arguments, so each Double product is converted the
                    ' same way as the sizes, with halves going to even. On 1440x900, 12*1440/1280
                    ' = 13.5 gives 14.
                    Form_NewApp.GroupBox1.Location = New Point(12 * Width / 1280, Form_NewApp.GroupBox1.Location.Y)
                    Form_NewApp.GroupBox1.Location = New Point(12 * Height / 800, Form_NewApp.GroupBox1.Location.X)
                    Form_NewApp.Label1.Location = New Point(16 * Width / 1280, Form_NewApp.Label1.Location.Y)
                    Form_NewApp.Label1.Location = New Point(6 * Height / 800, Form_NewApp.Label1.Location.X)


                    ' Font sizes are never changed here. Text keeps its size while the text boxes,
                    ' combo box and buttons around it grow or shrink.
                    Form_NewApp.Txt_Name.Width = 208 * Width / 1280
                    ' On 1440x900 this is 20*900/800 = 22.5, which rounds to even, giving 22,
                    ' while the width is 208*1440/1280 = 234. A single-line TextBox with AutoSize
                    ' on may keep a height chosen by its font, so the assigned height may not
                    ' show.
                    Form_NewApp.Txt_Name.Height = 20 * Height / 800
                    Form_NewApp.Txt_Name.Location = New Point(32 * Width / 1280, Form_NewApp.Txt_Name.Location.Y)
                    Form_NewApp.Txt_Name.Location = New Point(6 * Height / 800, Form_NewApp.Txt_Name.Location.X)

                    ' Labels only get a new position and keep their own size.
                    Form_NewApp.Label2.Location = New Point(64 * Width / 1280, Form_NewApp.Label2.Location.Y)
                    Form_NewApp.Label2.Location = New Point(6 * Height / 800, Form_NewApp.Label2.Location.X)

                    ' Txt_Name, Txt_PathFile, Txt_PathImage and CmbCat all use the designer width
                    ' 208 and the same divisor, so within one call they end up exactly the same
                    ' width, for example 312 on 1920x1200.
                    Form_NewApp.Txt_PathFile.Width = 208 * Width / 1280
                    Form_NewApp.Txt_PathFile.Height = 20 * Height / 800
                    Form_NewApp.Txt_PathFile.Location = New Point(80 * Width / 1280, Form_NewApp.Txt_PathFile.Location.Y)
                    Form_NewApp.Txt_PathFile.Location = New Point(6 * Height / 800, Form_NewApp.Txt_PathFile.Location.X)

                    ' Small controls lose proportionally more to rounding. On 1440x900 this width
                    ' is 43*1440/1280 = 48.375, which becomes 48.
                    Form_NewApp.Button4.Width = 43 * Width / 1280
                    ' On 1680x1050 both factors are 1.3125, so Button4 becomes 43*1.3125 = 56.44,
                    ' giving 56 wide, and 20*1.3125 = 26.25, giving 26 high.
                    Form_NewApp.Button4.Height = 20 * Height / 800
                    Form_NewApp.Button4.Location = New Point(79 * Width / 1280, Form_NewApp.Button4.Location.Y)
                    Form_NewApp.Button4.Location = New Point(220 * Height / 800, Form_NewApp.Button4.Location.X)

                    Form_NewApp.Label3.Location = New Point(112 * Width / 1280, Form_NewApp.Label3.Location.Y)
                    Form_NewApp.Label3.Location = New Point(6 * Height / 800, Form_NewApp.Label3.Location.X)

                    Form_NewApp.Txt_PathImage.Width = 208 * Width / 1280
                    ' On 1680x1050 each of the three text boxes comes out 208*1.3125 = 273 wide
                    ' and 26 high, the same as Button4's height.
                    Form_NewApp.Txt_PathImage.Height = 20 * Height / 800
                    Form_NewApp.Txt_PathImage.Location = New Point(128 * Width / 1280, Form_NewApp.Txt_PathImage.Location.Y)
                    Form_NewApp.Txt_PathImage.Location = New Point(6 * Height / 800, Form_NewApp.Txt_PathImage.Location.X)

                    ' Button3 uses the same 43 and 20 as Button4, so the two buttons always
                    ' receive identical sizes.
                    Form_NewApp.Button3.Width = 43 * Width / 1280
                    Form_NewApp.Button3.Height = 20 * Height / 800
                    Form_NewApp.Button3.Location = New Point(128 * Width / 1280, Form_NewApp.Button3.Location.Y)
                    Form_NewApp.Button3.Location = New Point(220 * Height / 800, Form_NewApp.Button3.Location.X)

                    Form_NewApp.Label4.Location = New Point(177 * Width / 1280, Form_NewApp.Label4.Location.Y)
                    Form_NewApp.Label4.Location = New Point(6 * Height / 800, Form_NewApp.Label4.Location.X)


                    ' The combo box height is set like the others. Windows Forms may keep a
                    ' standard combo box at the height its font requires, so this value may not
                    ' take effect.
                    Form_NewApp.CmbCat.Width = 208 * Width / 1280
                    ' Using 21 rather than 20 keeps the combo box one designer pixel taller than
                    ' the text boxes. On 1920x1200 that is 21*1.5 = 31.5, which rounds to even,
                    ' giving 32, against 30 for the text boxes.
                    Form_NewApp.CmbCat.Height = 21 * Height / 800
                    Form_NewApp.CmbCat.Location = New Point(193 * Width / 1280, Form_NewApp.CmbCat.Location.Y)
                    Form_NewApp.CmbCat.Location = New Point(6 * Height / 800, Form_NewApp.CmbCat.Location.X)

                    ' Button2 and Cmd_Add use the same widths but different heights, 27 and 37.
                    ' Keep these designer values in step with the form if either button is resized
                    ' there.
                    Form_NewApp.Button2.Width = 69 * Width / 1280
                    ' On 1920x1200 Button2 is 69*1.5 = 103.5, giving 104 wide, and 27*1.5 = 40.5,
                    ' giving 40 high. Cmd_Add gets 37*1.5 = 55.5, giving 56. Halves go to the even
                    ' neighbour, so one rounds down and the other up.
                    Form_NewApp.Button2.Height = 27 * Height / 800
                    Form_NewApp.Button2.Location = New Point(310 * Width / 1280, Form_NewApp.Button2.Location.Y)
                    Form_NewApp.Button2.Location = New Point(147 * Height / 800, Form_NewApp.Button2.Location.X)

                    ' Cmd_Add's width uses the same 69 as Button2, so the two buttons always match
                    ' in width and differ only in height.
                    Form_NewApp.Cmd_Add.Width = 69 * Width / 1280
                    Form_NewApp.Cmd_Add.Height = 37 * Height / 800
                    Form_NewApp.Cmd_Add.Location = New Point(300 * Width / 1280, Form_NewApp.Cmd_Add.Location.Y)
                    Form_NewApp.Cmd_Add.Location = New Point(222 * Height / 800, Form_NewApp.Cmd_Add.Location.X)
                End If

            ' Reference 1280x768. Every block repeats the same designer constants and differs only
            ' in the reference width and height, so a layout change in the designer has to be
            ' copied into all seven blocks.
            Case 1.67F
                ' Besides 1280x768, ratios from about 1.665 to 1.675 land here, such as 1600x960
                ' and 800x480. On 800x480 both factors are 0.625, so the dialog shrinks below its
                ' designer size instead of growing.
                If Not Width = 1280 Or Not Height = 768 Then
                    Form_NewApp.Width = 304 * Width / 1280
                    ' On 800x480 this is 374*480/768 = 233.75, giving 234, and the width above is
                    ' 304*800/1280 = 190.
                    Form_NewApp.Height = 374 * Height / 768

                    Form_NewApp.GroupBox1.Width = 279 * Width / 1280
                    ' On 800x480 the group box becomes 279*0.625 = 174.375, giving 174 wide, and
                    ' 250*0.625 = 156.25, giving 156 high.
                    Form_NewApp.GroupBox1.Height = 250 * Height / 768
                    Form_NewApp.GroupBox1.Location = New Point(12 * Width / 1280, Form_NewApp.GroupBox1.Location.Y)
                    Form_NewApp.GroupBox1.Location = New Point(12 * Height / 768, Form_NewApp.GroupBox1.Location.X)
                    Form_NewApp.Label1.Location = New Point(16 * Width / 1280, Form_NewApp.Label1.Location.Y)
                    Form_NewApp.Label1.Location = New Point(6 * Height / 768, Form_NewApp.Label1.Location.X)


                    Form_NewApp.Txt_Name.Width = 208 * Width / 1280
                    ' On 800x480 this is 20*0.625 = 12.5, which rounds to even, giving 12, while
                    ' the width is 208*0.625 = 130.
                    Form_NewApp.Txt_Name.Height = 20 * Height / 768
                    Form_NewApp.Txt_Name.Location = New Point(32 * Width / 1280, Form_NewApp.Txt_Name.Location.Y)
                    Form_NewApp.Txt_Name.Location = New Point(6 * Height / 768, Form_NewApp.Txt_Name.Location.X)

                    Form_NewApp.Label2.Location = New Point(64 * Width / 1280, Form_NewApp.Label2.Location.Y)
                    Form_NewApp.Label2.Location = New Point(6 * Height / 768, Form_NewApp.Label2.Location.X)

                    Form_NewApp.Txt_PathFile.Width = 208 * Width / 1280
                    Form_NewApp.Txt_PathFile.Height = 20 * Height / 768
                    Form_NewApp.Txt_PathFile.Location = New Point(80 * Width / 1280, Form_NewApp.Txt_PathFile.Location.Y)
                    Form_NewApp.Txt_PathFile.Location = New Point(6 * Height / 768, Form_NewApp.Txt_PathFile.Location.X)

                    Form_NewApp.Button4.Width = 43 * Width / 1280
                    ' On 800x480 Button4 becomes 43*0.625 = 26.875, giving 27 wide, and 12.5,
                    ' giving 12 high.
                    Form_NewApp.Button4.Height = 20 * Height / 768
                    Form_NewApp.Button4.Location = New Point(79 * Width / 1280, Form_NewApp.Button4.Location.Y)
                    Form_NewApp.Button4.Location = New Point(220 * Height / 768, Form_NewApp.Button4.Location.X)

                    Form_NewApp.Label3.Location = New Point(112 * Width / 1280, Form_NewApp.Label3.Location.Y)
                    Form_NewApp.Label3.Location = New Point(6 * Height / 768, Form_NewApp.Label3.Location.X)

                    Form_NewApp.Txt_PathImage.Width = 208 * Width / 1280
                    Form_NewApp.Txt_PathImage.Height = 20 * Height / 768
                    Form_NewApp.Txt_PathImage.Location = New Point(128 * Width / 1280, Form_NewApp.Txt_PathImage.Location.Y)
                    Form_NewApp.Txt_PathImage.Location = New Point(6 * Height / 768, Form_NewApp.Txt_PathImage.Location.X)

                    Form_NewApp.Button3.Width = 43 * Width / 1280
                    Form_NewApp.Button3.Height = 20 * Height / 768
                    Form_NewApp.Button3.Location = New Point(128 * Width / 1280, Form_NewApp.Button3.Location.Y)
                    Form_NewApp.Button3.Location = New Point(220 * Height / 768, Form_NewApp.Button3.Location.X)

                    Form_NewApp.Label4.Location = New Point(177 * Width / 1280, Form_NewApp.Label4.Location.Y)
                    Form_NewApp.Label4.Location = New Point(6 * Height / 768, Form_NewApp.Label4.Location.X)


                    Form_NewApp.CmbCat.Width = 208 * Width / 1280
                    ' On 1600x960 both factors are 1.25, so the combo box becomes 208*1.25 = 260
                    ' wide and 21*1.25 = 26.25, giving 26 high.
                    Form_NewApp.CmbCat.Height = 21 * Height / 768
                    Form_NewApp.CmbCat.Location = New Point(193 * Width / 1280, Form_NewApp.CmbCat.Location.Y)
                    Form_NewApp.CmbCat.Location = New Point(6 * Height / 768, Form_NewApp.CmbCat.Location.X)

                    Form_NewApp.Button2.Width = 69 * Width / 1280
                    Form_NewApp.Button2.Height = 27 * Height / 768
                    Form_NewApp.Button2.Location = New Point(310 * Width / 1280, Form_NewApp.Button2.Location.Y)
                    Form_NewApp.Button2.Location = New Point(147 * Height / 768, Form_NewApp.Button2.Location.X)

                    Form_NewApp.Cmd_Add.Width = 69 * Width / 1280
                    ' On 1600x960 Cmd_Add becomes 69*1.25 = 86.25, giving 86 wide, and 37*1.25 =
                    ' 46.25, giving 46 high.
                    Form_NewApp.Cmd_Add.Height = 37 * Height / 768
                    Form_NewApp.Cmd_Add.Location = New Point(300 * Width / 1280, Form_NewApp.Cmd_Add.Location.Y)
                    Form_NewApp.Cmd_Add.Location = New Point(222 * Height / 768, Form_NewApp.Cmd_Add.Location.X)
                End If

            ' Reference 1024x600. A 2048x1200 screen rounds to the same 1.71 and doubles every
            ' size, for example a 608-wide dialog.
            Case 1.71F
                ' Ratios from about 1.705 to 1.715 land here. On 1280x750, 1280/750 = 1.7067
                ' rounds to 1.71, and both factors are 1280/1024 = 750/600 = 1.25.
                If Not Width = 1024 Or Not Height = 600 Then
                    Form_NewApp.Width = 304 * Width / 1024
                    ' On 1280x750 this is 374*1.25 = 467.5, which rounds to even, giving 468, and
                    ' the width above is 304*1.25 = 380.
                    Form_NewApp.Height = 374 * Height / 600

                    Form_NewApp.GroupBox1.Width = 279 * Width / 1024
                    ' On 1280x750 the group box becomes 279*1.25 = 348.75, giving 349 wide, and
                    ' 250*1.25 = 312.5, giving 312 high, since the half goes to the even
                    ' neighbour.
                    Form_NewApp.GroupBox1.Height = 250 * Height / 600
                    Form_NewApp.GroupBox1.Location = New Point(12 * Width / 1024, Form_NewApp.GroupBox1.Location.Y)
                    Form_NewApp.GroupBox1.Location = New Point(12 * Height / 600, Form_NewApp.GroupBox1.Location.X)
                    Form_NewApp.Label1.Location = New Point(16 * Width / 1024, Form_NewApp.Label1.Location.Y)
                    Form_NewApp.Label1.Location = New Point(6 * Height / 600, Form_NewApp.Label1.Location.X)


                    ' On 1280x750 Txt_Name becomes 208*1.25 = 260 wide and 20*1.25 = 25 high, both
                    ' whole numbers with nothing to round.
                    Form_NewApp.Txt_Name.Width = 208 * Width / 1024
                    Form_NewApp.Txt_Name.Height = 20 * Height / 600
                    Form_NewApp.Txt_Name.Location = New Point(32 * Width / 1024, Form_NewApp.Txt_Name.Location.Y)
                    Form_NewApp.Txt_Name.Location = New Point(6 * Height / 600, Form_NewApp.Txt_Name.Location.X)

                    Form_NewApp.Label2.Location = New Point(64 * Width / 1024, Form_NewApp.Label2.Location.Y)
                    Form_NewApp.Label2.Location = New Point(6 * Height / 600, Form_NewApp.Label2.Location.X)

                    Form_NewApp.Txt_PathFile.Width = 208 * Width / 1024
                    Form_NewApp.Txt_PathFile.Height = 20 * Height / 600
                    Form_NewApp.Txt_PathFile.Location = New Point(80 * Width / 1024, Form_NewApp.Txt_PathFile.Location.Y)
                    Form_NewApp.Txt_PathFile.Location = New Point(6 * Height / 600, Form_NewApp.Txt_PathFile.Location.X)

                    Form_NewApp.Button4.Width = 43 * Width / 1024
                    Form_NewApp.Button4.Height = 20 * Height / 600
                    Form_NewApp.Button4.Location = New Point(79 * Width / 1024, Form_NewApp.Button4.Location.Y)
                    Form_NewApp.Button4.Location = New Point(220 * Height / 600, Form_NewApp.Button4.Location.X)

                    Form_NewApp.Label3.Location = New Point(112 * Width / 1024, Form_NewApp.Label3.Location.Y)
                    Form_NewApp.Label3.Location = New Point(6 * Height / 600, Form_NewApp.Label3.Location.X)

                    Form_NewApp.Txt_PathImage.Width = 208 * Width / 1024
                    Form_NewApp.Txt_PathImage.Height = 20 * Height / 600
                    Form_NewApp.Txt_PathImage.Location = New Point(128 * Width / 1024, Form_NewApp.Txt_PathImage.Location.Y)
                    Form_NewApp.Txt_PathImage.Location = New Point(6 * Height / 600, Form_NewApp.Txt_PathImage.Location.X)

                    Form_NewApp.Button3.Width = 43 * Width / 1024
                    Form_NewApp.Button3.Height = 20 * Height / 600
                    Form_NewApp.Button3.Location = New Point(128 * Width / 1024, Form_NewApp.Button3.Location.Y)
                    Form_NewApp.Button3.Location = New Point(220 * Height / 600, Form_NewApp.Button3.Location.X)

                    Form_NewApp.Label4.Location = New Point(177 * Width / 1024, Form_NewApp.Label4.Location.Y)
                    Form_NewApp.Label4.Location = New Point(6 * Height / 600, Form_NewApp.Label4.Location.X)


                    Form_NewApp.CmbCat.Width = 208 * Width / 1024
                    ' On 1280x750 the combo box height is 21*1.25 = 26.25, giving 26, one pixel
                    ' above the 25 of the text boxes.
                    Form_NewApp.CmbCat.Height = 21 * Height / 600
                    Form_NewApp.CmbCat.Location = New Point(193 * Width / 1024, Form_NewApp.CmbCat.Location.Y)
                    Form_NewApp.CmbCat.Location = New Point(6 * Height / 600, Form_NewApp.CmbCat.Location.X)

                    Form_NewApp.Button2.Width = 69 * Width / 1024
                    Form_NewApp.Button2.Height = 27 * Height / 600
                    Form_NewApp.Button2.Location = New Point(310 * Width / 1024, Form_NewApp.Button2.Location.Y)
                    Form_NewApp.Button2.Location = New Point(147 * Height / 600, Form_NewApp.Button2.Location.X)

                    Form_NewApp.Cmd_Add.Width = 69 * Width / 1024
                    ' On 2048x1200 Cmd_Add becomes 138 wide and 74 high, exactly twice its
                    ' designer size.
                    Form_NewApp.Cmd_Add.Height = 37 * Height / 600
                    Form_NewApp.Cmd_Add.Location = New Point(300 * Width / 1024, Form_NewApp.Cmd_Add.Location.Y)
                    Form_NewApp.Cmd_Add.Location = New Point(222 * Height / 600, Form_NewApp.Cmd_Add.Location.X)
                End If

            ' Reference 1024x768. 800x600 and 1600x1200 also round to 1.33. On 800x600 the dialog
            ' width is 304*800/1024 = 237.5, which rounds to even, giving 238. The height is
            ' 374*600/768 = 292.1875, giving 292.
            Case 1.33F
                ' Ratios from about 1.325 to 1.335 land here, including 1152x864 and 1280x960. On
                ' 1152x864 both factors are 1.125.
                If Not Width = 1024 Or Not Height = 768 Then
                    Form_NewApp.Width = 304 * Width / 1024
                    ' On 1152x864 this is 374*1.125 = 420.75, giving 421, and the width above is
                    ' 304*1.125 = 342.
                    Form_NewApp.Height = 374 * Height / 768

                    Form_NewApp.GroupBox1.Width = 279 * Width / 1024
                    ' On 1152x864 the group box becomes 279*1.125 = 313.875, giving 314 wide, and
                    ' 250*1.125 = 281.25, giving 281 high.
                    Form_NewApp.GroupBox1.Height = 250 * Height / 768
                    Form_NewApp.GroupBox1.Location = New Point(12 * Width / 1024, Form_NewApp.GroupBox1.Location.Y)
                    Form_NewApp.GroupBox1.Location = New Point(12 * Height / 768, Form_NewApp.GroupBox1.Location.X)
                    Form_NewApp.Label1.Location = New Point(16 * Width / 1024, Form_NewApp.Label1.Location.Y)
                    Form_NewApp.Label1.Location = New Point(6 * Height / 768, Form_NewApp.Label1.Location.X)


                    ' On 1152x864 Txt_Name becomes 208*1.125 = 234 wide and 20*1.125 = 22.5 high,
                    ' which rounds to even, giving 22.
                    Form_NewApp.Txt_Name.Width = 208 * Width / 1024
                    Form_NewApp.Txt_Name.Height = 20 * Height / 768
                    Form_NewApp.Txt_Name.Location = New Point(32 * Width / 1024, Form_NewApp.Txt_Name.Location.Y)
                    Form_NewApp.Txt_Name.Location = New Point(6 * Height / 768, Form_NewApp.Txt_Name.Location.X)

                    Form_NewApp.Label2.Location = New Point(64 * Width / 1024, Form_NewApp.Label2.Location.Y)
                    Form_NewApp.Label2.Location = New Point(6 * Height / 768, Form_NewApp.Label2.Location.X)

                    Form_NewApp.Txt_PathFile.Width = 208 * Width / 1024
                    Form_NewApp.Txt_PathFile.Height = 20 * Height / 768
                    Form_NewApp.Txt_PathFile.Location = New Point(80 * Width / 1024, Form_NewApp.Txt_PathFile.Location.Y)
                    Form_NewApp.Txt_PathFile.Location = New Point(6 * Height / 768, Form_NewApp.Txt_PathFile.Location.X)

                    Form_NewApp.Button4.Width = 43 * Width / 1024
                    Form_NewApp.Button4.Height = 20 * Height / 768
                    Form_NewApp.Button4.Location = New Point(79 * Width / 1024, Form_NewApp.Button4.Location.Y)
                    Form_NewApp.Button4.Location = New Point(220 * Height / 768, Form_NewApp.Button4.Location.X)

                    Form_NewApp.Label3.Location = New Point(112 * Width / 1024, Form_NewApp.Label3.Location.Y)
                    Form_NewApp.Label3.Location = New Point(6 * Height / 768, Form_NewApp.Label3.Location.X)

                    Form_NewApp.Txt_PathImage.Width = 208 * Width / 1024
                    Form_NewApp.Txt_PathImage.Height = 20 * Height / 768
                    Form_NewApp.Txt_PathImage.Location = New Point(128 * Width / 1024, Form_NewApp.Txt_PathImage.Location.Y)
                    Form_NewApp.Txt_PathImage.Location = New Point(6 * Height / 768, Form_NewApp.Txt_PathImage.Location.X)

                    Form_NewApp.Button3.Width = 43 * Width / 1024
                    Form_NewApp.Button3.Height = 20 * Height / 768
                    Form_NewApp.Button3.Location = New Point(128 * Width / 1024, Form_NewApp.Button3.Location.Y)
                    Form_NewApp.Button3.Location = New Point(220 * Height / 768, Form_NewApp.Button3.Location.X)

                    Form_NewApp.Label4.Location = New Point(177 * Width / 1024, Form_NewApp.Label4.Location.Y)
                    Form_NewApp.Label4.Location = New Point(6 * Height / 768, Form_NewApp.Label4.Location.X)


                    Form_NewApp.CmbCat.Width = 208 * Width / 1024
                    ' On 1152x864 the combo box height is 21*1.125 = 23.625, giving 24. Rounding
                    ' widens the one-pixel designer gap to the 22-high text boxes into two pixels.
                    Form_NewApp.CmbCat.Height = 21 * Height / 768
                    Form_NewApp.CmbCat.Location = New Point(193 * Width / 1024, Form_NewApp.CmbCat.Location.Y)
                    Form_NewApp.CmbCat.Location = New Point(6 * Height / 768, Form_NewApp.CmbCat.Location.X)

                    Form_NewApp.Button2.Width = 69 * Width / 1024
                    ' On 1280x960 both factors are 1.25, so Button2 becomes 69*1.25 = 86.25,
                    ' giving 86 wide, and 27*1.25 = 33.75, giving 34 high.
                    Form_NewApp.Button2.Height = 27 * Height / 768
                    Form_NewApp.Button2.Location = New Point(310 * Width / 1024, Form_NewApp.Button2.Location.Y)
                    Form_NewApp.Button2.Location = New Point(147 * Height / 768, Form_NewApp.Button2.Location.X)

                    Form_NewApp.Cmd_Add.Width = 69 * Width / 1024
                    ' With the same factor Cmd_Add becomes 37*1.25 = 46.25, giving 46 high, so it
                    ' stays 12 pixels taller than Button2 on that screen.
                    Form_NewApp.Cmd_Add.Height = 37 * Height / 768
                    Form_NewApp.Cmd_Add.Location = New Point(300 * Width / 1024, Form_NewApp.Cmd_Add.Location.Y)
                    Form_NewApp.Cmd_Add.Location = New Point(222 * Height / 768, Form_NewApp.Cmd_Add.Location.X)
                End If

            ' Reference 1280x1024, the only common size whose ratio is exactly 1.25.
            Case 1.25F
                ' Ratios from about 1.245 to 1.255 land here, such as 1600x1280, where both
                ' factors are 1.25.
                If Not Width = 1280 Or Not Height = 1024 Then
                    Form_NewApp.Width = 304 * Width / 1280
                    ' On 1600x1280 this is 374*1.25 = 467.5, which rounds to even, giving 468, and
                    ' the width above is 304*1.25 = 380. The same 380x468 dialog results from
                    ' 1600x960 in the 1.67 block.
                    Form_NewApp.Height = 374 * Height / 1024

                    Form_NewApp.GroupBox1.Width = 279 * Width / 1280
                    ' On 1600x1280 the group box becomes 349 wide and 312 high, the same as on
                    ' 1280x750 in the 1.71 block, because both factors are again 1.25.
                    Form_NewApp.GroupBox1.Height = 250 * Height / 1024
                    Form_NewApp.GroupBox1.Location = New Point(12 * Width / 1280, Form_NewApp.GroupBox1.Location.Y)
                    Form_NewApp.GroupBox1.Location = New Point(12 * Height / 1024, Form_NewApp.GroupBox1.Location.X)
                    Form_NewApp.Label1.Location = New Point(16 * Width / 1280, Form_NewApp.Label1.Location.Y)
                    Form_NewApp.Label1.Location = New Point(6 * Height / 1024, Form_NewApp.Label1.Location.X)


                    Form_NewApp.Txt_Name.Width = 208 * Width / 1280
                    Form_NewApp.Txt_Name.Height = 20 * Height / 1024
                    Form_NewApp.Txt_Name.Location = New Point(32 * Width / 1280, Form_NewApp.Txt_Name.Location.Y)
                    Form_NewApp.Txt_Name.Location = New Point(6 * Height / 1024, Form_NewApp.Txt_Name.Location.X)

                    Form_NewApp.Label2.Location = New Point(64 * Width / 1280, Form_NewApp.Label2.Location.Y)
                    Form_NewApp.Label2.Location = New Point(6 * Height / 1024, Form_NewApp.Label2.Location.X)

                    Form_NewApp.Txt_PathFile.Width = 208 * Width / 1280
                    Form_NewApp.Txt_PathFile.Height = 20 * Height / 1024
                    Form_NewApp.Txt_PathFile.Location = New Point(80 * Width / 1280, Form_NewApp.Txt_PathFile.Location.Y)
                    Form_NewApp.Txt_PathFile.Location = New Point(6 * Height / 1024, Form_NewApp.Txt_PathFile.Location.X)

                    Form_NewApp.Button4.Width = 43 * Width / 1280
                    ' On 2560x2048 both factors are exactly 2, so every product is a whole number
                    ' and nothing is rounded. Button4 becomes 86 by 40.
                    Form_NewApp.Button4.Height = 20 * Height / 1024
                    Form_NewApp.Button4.Location = New Point(79 * Width / 1280, Form_NewApp.Button4.Location.Y)
                    Form_NewApp.Button4.Location = New Point(220 * Height / 1024, Form_NewApp.Button4.Location.X)

                    Form_NewApp.Label3.Location = New Point(112 * Width / 1280, Form_NewApp.Label3.Location.Y)
                    Form_NewApp.Label3.Location = New Point(6 * Height / 1024, Form_NewApp.Label3.Location.X)

                    Form_NewApp.Txt_PathImage.Width = 208 * Width / 1280
                    Form_NewApp.Txt_PathImage.Height = 20 * Height / 1024
                    Form_NewApp.Txt_PathImage.Location = New Point(128 * Width / 1280, Form_NewApp.Txt_PathImage.Location.Y)
                    Form_NewApp.Txt_PathImage.Location = New Point(6 * Height / 1024, Form_NewApp.Txt_PathImage.Location.X)

                    Form_NewApp.Button3.Width = 43 * Width / 1280
                    Form_NewApp.Button3.Height = 20 * Height / 1024
                    Form_NewApp.Button3.Location = New Point(128 * Width / 1280, Form_NewApp.Button3.Location.Y)
                    Form_NewApp.Button3.Location = New Point(220 * Height / 1024, Form_NewApp.Button3.Location.X)

                    Form_NewApp.Label4.Location = New Point(177 * Width / 1280, Form_NewApp.Label4.Location.Y)
                    Form_NewApp.Label4.Location = New Point(6 * Height / 1024, Form_NewApp.Label4.Location.X)


                    Form_NewApp.CmbCat.Width = 208 * Width / 1280
                    Form_NewApp.CmbCat.Height = 21 * Height / 1024
                    Form_NewApp.CmbCat.Location = New Point(193 * Width / 1280, Form_NewApp.CmbCat.Location.Y)
                    Form_NewApp.CmbCat.Location = New Point(6 * Height / 1024, Form_NewApp.CmbCat.Location.X)

                    Form_NewApp.Button2.Width = 69 * Width / 1280
                    Form_NewApp.Button2.Height = 27 * Height / 1024
                    Form_NewApp.Button2.Location = New Point(310 * Width / 1280, Form_NewApp.Button2.Location.Y)
                    Form_NewApp.Button2.Location = New Point(147 * Height / 1024, Form_NewApp.Button2.Location.X)

                    Form_NewApp.Cmd_Add.Width = 69 * Width / 1280
                    Form_NewApp.Cmd_Add.Height = 37 * Height / 1024
                    Form_NewApp.Cmd_Add.Location = New Point(300 * Width / 1280, Form_NewApp.Cmd_Add.Location.Y)
                    Form_NewApp.Cmd_Add.Location = New Point(222 * Height / 1024, Form_NewApp.Cmd_Add.Location.X)
                End If

            ' Reference 1360x768. It needs its own Case because 1360/768 rounds to 1.77, while
            ' 1366/768 rounds to 1.78.
            Case 1.77F
                ' Ratios from about 1.765 to 1.775 land here. On 2720x1536 both factors are
                ' exactly 2, so the dialog becomes 608x748 with every control doubled.
                If Not Width = 1360 Or Not Height = 768 Then
                    Form_NewApp.Width = 304 * Width / 1360
                    ' The vertical divisor 768 is the same as in the 1.78 block, so for equal
                    ' screen heights the two blocks give equal heights and differ only in width.
                    Form_NewApp.Height = 374 * Height / 768

                    Form_NewApp.GroupBox1.Width = 279 * Width / 1360
                    ' On 2720x1536 the group box becomes 558 wide and 500 high.
                    Form_NewApp.GroupBox1.Height = 250 * Height / 768
                    Form_NewApp.GroupBox1.Location = New Point(12 * Width / 1360, Form_NewApp.GroupBox1.Location.Y)
                    Form_NewApp.GroupBox1.Location = New Point(12 * Height / 768, Form_NewApp.GroupBox1.Location.X)
                    Form_NewApp.Label1.Location = New Point(16 * Width / 1360, Form_NewApp.Label1.Location.Y)
                    Form_NewApp.Label1.Location = New Point(6 * Height / 768, Form_NewApp.Label1.Location.X)


                    Form_NewApp.Txt_Name.Width = 208 * Width / 1360
                    Form_NewApp.Txt_Name.Height = 20 * Height / 768
                    Form_NewApp.Txt_Name.Location = New Point(32 * Width / 1360, Form_NewApp.Txt_Name.Location.Y)
                    Form_NewApp.Txt_Name.Location = New Point(6 * Height / 768, Form_NewApp.Txt_Name.Location.X)

                    Form_NewApp.Label2.Location = New Point(64 * Width / 1360, Form_NewApp.Label2.Location.Y)
                    Form_NewApp.Label2.Location = New Point(6 * Height / 768, Form_NewApp.Label2.Location.X)

                    Form_NewApp.Txt_PathFile.Width = 208 * Width / 1360
                    Form_NewApp.Txt_PathFile.Height = 20 * Height / 768
                    Form_NewApp.Txt_PathFile.Location = New Point(80 * Width / 1360, Form_NewApp.Txt_PathFile.Location.Y)
                    Form_NewApp.Txt_PathFile.Location = New Point(6 * Height / 768, Form_NewApp.Txt_PathFile.Location.X)

                    Form_NewApp.Button4.Width = 43 * Width / 1360
                    Form_NewApp.Button4.Height = 20 * Height / 768
                    Form_NewApp.Button4.Location = New Point(79 * Width / 1360, Form_NewApp.Button4.Location.Y)
                    Form_NewApp.Button4.Location = New Point(220 * Height / 768, Form_NewApp.Button4.Location.X)

                    Form_NewApp.Label3.Location = New Point(112 * Width / 1360, Form_NewApp.Label3.Location.Y)
                    Form_NewApp.Label3.Location = New Point(6 * Height / 768, Form_NewApp.Label3.Location.X)

                    Form_NewApp.Txt_PathImage.Width = 208 * Width / 1360
                    Form_NewApp.Txt_PathImage.Height = 20 * Height / 768
                    Form_NewApp.Txt_PathImage.Location = New Point(128 * Width / 1360, Form_NewApp.Txt_PathImage.Location.Y)
                    Form_NewApp.Txt_PathImage.Location = New Point(6 * Height / 768, Form_NewApp.Txt_PathImage.Location.X)

                    Form_NewApp.Button3.Width = 43 * Width / 1360
                    Form_NewApp.Button3.Height = 20 * Height / 768
                    Form_NewApp.Button3.Location = New Point(128 * Width / 1360, Form_NewApp.Button3.Location.Y)
                    Form_NewApp.Button3.Location = New Point(220 * Height / 768, Form_NewApp.Button3.Location.X)

                    Form_NewApp.Label4.Location = New Point(177 * Width / 1360, Form_NewApp.Label4.Location.Y)
                    Form_NewApp.Label4.Location = New Point(6 * Height / 768, Form_NewApp.Label4.Location.X)


                    Form_NewApp.CmbCat.Width = 208 * Width / 1360
                    ' On 2720x1536 the combo box becomes 416 wide and 42 high.
                    Form_NewApp.CmbCat.Height = 21 * Height / 768
                    Form_NewApp.CmbCat.Location = New Point(193 * Width / 1360, Form_NewApp.CmbCat.Location.Y)
                    Form_NewApp.CmbCat.Location = New Point(6 * Height / 768, Form_NewApp.CmbCat.Location.X)

                    Form_NewApp.Button2.Width = 69 * Width / 1360
                    Form_NewApp.Button2.Height = 27 * Height / 768
                    Form_NewApp.Button2.Location = New Point(310 * Width / 1360, Form_NewApp.Button2.Location.Y)
                    Form_NewApp.Button2.Location = New Point(147 * Height / 768, Form_NewApp.Button2.Location.X)

                    Form_NewApp.Cmd_Add.Width = 69 * Width / 1360
                    ' On 2720x1536 Cmd_Add becomes 138 wide and 74 high.
                    Form_NewApp.Cmd_Add.Height = 37 * Height / 768
                    Form_NewApp.Cmd_Add.Location = New Point(300 * Width / 1360, Form_NewApp.Cmd_Add.Location.Y)
                    Form_NewApp.Cmd_Add.Location = New Point(222 * Height / 768, Form_NewApp.Cmd_Add.Location.X)
                End If

            ' Reference 1366x768. 1920x1080, 1600x900 and 2560x1440 also round to 1.78 and are
            ' scaled from this size. On 1920x1080 the dialog becomes 304*1920/1366 = 427.3, giving
            ' 427 wide, and 374*1080/768 = 525.9, giving 526 high.
            Case 1.78F

                ' Like every block, this runs on the thread that owns the form, since Windows
                ' Forms controls may only be changed from their UI thread.
                If Not Width = 1366 Or Not Height = 768 Then
                    ' On 1280x720, which also rounds to 1.78, this gives 304*1280/1366 = 284.85,
                    ' so 285. The height below is 374*720/768 = 350.625, so 351, a slightly
                    ' smaller dialog than the designer's.
                    Form_NewApp.Width = 304 * Width / 1366
                    Form_NewApp.Height = 374 * Height / 768

                    Form_NewApp.GroupBox1.Width = 279 * Width / 1366
                    ' On 1920x1080 the group box becomes 279*1920/1366 = 392.15, giving 392 wide,
                    ' and 250*1080/768 = 351.56, giving 352 high.
                    Form_NewApp.GroupBox1.Height = 250 * Height / 768
                    Form_NewApp.GroupBox1.Location = New Point(12 * Width / 1366, Form_NewApp.GroupBox1.Location.Y)
                    Form_NewApp.GroupBox1.Location = New Point(12 * Height / 768, Form_NewApp.GroupBox1.Location.X)
                    Form_NewApp.Label1.Location = New Point(16 * Width / 1366, Form_NewApp.Label1.Location.Y)
                    Form_NewApp.Label1.Location = New Point(6 * Height / 768, Form_NewApp.Label1.Location.X)


                    Form_NewApp.Txt_Name.Width = 208 * Width / 1366
                    ' On 1280x720 Txt_Name becomes 208*1280/1366 = 194.9, giving 195 wide, and
                    ' 20*720/768 = 18.75, giving 19 high.
                    Form_NewApp.Txt_Name.Height = 20 * Height / 768
                    Form_NewApp.Txt_Name.Location = New Point(32 * Width / 1366, Form_NewApp.Txt_Name.Location.Y)
                    Form_NewApp.Txt_Name.Location = New Point(6 * Height / 768, Form_NewApp.Txt_Name.Location.X)

                    Form_NewApp.Label2.Location = New Point(64 * Width / 1366, Form_NewApp.Label2.Location.Y)
                    Form_NewApp.Label2.Location = New Point(6 * Height / 768, Form_NewApp.Label2.Location.X)

                    Form_NewApp.Txt_PathFile.Width = 208 * Width / 1366
                    Form_NewApp.Txt_PathFile.Height = 20 * Height / 768
                    Form_NewApp.Txt_PathFile.Location = New Point(80 * Width / 1366, Form_NewApp.Txt_PathFile.Location.Y)
                    Form_NewApp.Txt_PathFile.Location = New Point(6 * Height / 768, Form_NewApp.Txt_PathFile.Location.X)

                    Form_NewApp.Button4.Width = 43 * Width / 1366
                    ' On 1920x1080 Button4 becomes 43*1920/1366 = 60.44, giving 60 wide, and
                    ' 20*1080/768 = 28.125, giving 28 high.
                    Form_NewApp.Button4.Height = 20 * Height / 768
                    Form_NewApp.Button4.Location = New Point(79 * Width / 1366, Form_NewApp.Button4.Location.Y)
                    Form_NewApp.Button4.Location = New Point(220 * Height / 768, Form_NewApp.Button4.Location.X)

                    Form_NewApp.Label3.Location = New Point(112 * Width / 1366, Form_NewApp.Label3.Location.Y)
                    Form_NewApp.Label3.Location = New Point(6 * Height / 768, Form_NewApp.Label3.Location.X)

                    Form_NewApp.Txt_PathImage.Width = 208 * Width / 1366
                    Form_NewApp.Txt_PathImage.Height = 20 * Height / 768
                    Form_NewApp.Txt_PathImage.Location = New Point(128 * Width / 1366, Form_NewApp.Txt_PathImage.Location.Y)
                    Form_NewApp.Txt_PathImage.Location = New Point(6 * Height / 768, Form_NewApp.Txt_PathImage.Location.X)

                    Form_NewApp.Button3.Width = 43 * Width / 1366
                    Form_NewApp.Button3.Height = 20 * Height / 768
                    Form_NewApp.Button3.Location = New Point(128 * Width / 1366, Form_NewApp.Button3.Location.Y)
                    Form_NewApp.Button3.Location = New Point(220 * Height / 768, Form_NewApp.Button3.Location.X)

                    Form_NewApp.Label4.Location = New Point(177 * Width / 1366, Form_NewApp.Label4.Location.Y)
                    Form_NewApp.Label4.Location = New Point(6 * Height / 768, Form_NewApp.Label4.Location.X)


                    Form_NewApp.CmbCat.Width = 208 * Width / 1366
                    ' On 1920x1080 the combo box becomes 208*1920/1366 = 292.36, giving 292 wide,
                    ' and 21*1080/768 = 29.53, giving 30 high.
                    Form_NewApp.CmbCat.Height = 21 * Height / 768
                    Form_NewApp.CmbCat.Location = New Point(193 * Width / 1366, Form_NewApp.CmbCat.Location.Y)
                    Form_NewApp.CmbCat.Location = New Point(6 * Height / 768, Form_NewApp.CmbCat.Location.X)

                    Form_NewApp.Button2.Width = 69 * Width / 1366
                    ' On 1920x1080 Button2 becomes 69*1920/1366 = 96.98, giving 97 wide, and
                    ' 27*1080/768 = 37.97, giving 38 high.
                    Form_NewApp.Button2.Height = 27 * Height / 768
                    Form_NewApp.Button2.Location = New Point(310 * Width / 1366, Form_NewApp.Button2.Location.Y)
                    Form_NewApp.Button2.Location = New Point(147 * Height / 768, Form_NewApp.Button2.Location.X)

                    Form_NewApp.Cmd_Add.Width = 69 * Width / 1366
                    ' On 1920x1080 Cmd_Add keeps Button2's 97 width and becomes 37*1080/768 =
                    ' 52.03 high, giving 52, fourteen pixels taller than Button2.
                    Form_NewApp.Cmd_Add.Height = 37 * Height / 768
                    Form_NewApp.Cmd_Add.Location = New Point(300 * Width / 1366, Form_NewApp.Cmd_Add.Location.Y)
                    Form_NewApp.Cmd_Add.Location = New Point(222 * Height / 768, Form_NewApp.Cmd_Add.Location.X)

                End If

        End Select


    End Sub


#End Region

End Module
