Imports TalroNix.WMLib
Imports TalroNix.PictureButton

''' <summary>
''' One short example of the libraries: prints a few WMLib results, then shows a form with a
''' QuickShapes of each shape and a PictureButton that toggles when clicked, and over it WMLib's
''' licence form.
''' </summary>
Module Example
    ''' <summary>
    ''' The console lines come first. After that, Application.Run blocks until the example form is
    ''' closed.
    ''' </summary>
    Sub Main()
        Console.WriteLine("HexEncode(""Hi"", True) = " & Conversion.HexEncode("Hi", True))
        Console.WriteLine("ReformatDate(""25/12/2019"", DDMMCCYY, MMDDYY) = " & Dates.ReformatDate("25/12/2019", Dates.DateFormat.DDMMCCYY, Dates.DateFormat.MMDDYY))
        Console.WriteLine("CamelCase(""picture button"") = " & Strings.CamelCase("picture button"))
        Console.WriteLine("ActivationKey(""AB"", ""key c +"") = " & Maths.ReversePolishNotation.ActivationKey("AB", "key c +"))
        Console.WriteLine("Device.UUID(True) = " & Device.UUID(True))

        Dim oForm As New Form With {.Text = "Example", .ClientSize = New Size(240, 140)}
        ' Each shape's top is its numeric value times 40 less 30, so values 1, 2 and 3 would sit
        ' at 10, 50 and 90 on the 140-pixel-high form.
        For Each oShape As TalroNix.CustomControls.QuickShapes.Shapes In [Enum].GetValues(GetType(TalroNix.CustomControls.QuickShapes.Shapes))
            oForm.Controls.Add(New TalroNix.CustomControls.QuickShapes With {.Shape = oShape, .Location = New Point(10, oShape * 40 - 30), .Size = New Size(100, 30),
                                                                              .FillColor = Color.Gold, .PenColor = Color.Navy, .BackColor = oForm.BackColor})
        Next
        ' The button's picture is drawn in code, a green circle on white, so the example needs no
        ' image file.
        Dim oImage As New Bitmap(32, 32)
        Using g As System.Drawing.Graphics = System.Drawing.Graphics.FromImage(oImage)
            g.Clear(Color.White)
            g.FillEllipse(Brushes.SeaGreen, 2, 2, 28, 28)
        End Using
        Dim oButton As New PictureButton With {.Location = New Point(125, 10), .Size = New Size(105, 120), .BackColor = Color.White,
            .Image = oImage, .ImageAlign = PictureButton.ImageAlignment.TopCentre, .Text = "Click this picture button", .TextAlign = PictureButton.TextAlignment.BottomCentre,
            .Outline = True, .OutlineColor = Color.Black, .OutlineWhenSelected = True, .OutlineColorWhenSelected = Color.Red, .OutlineWidthWhenSelected = 3}
        ' Each click flips SelectedState. With OutlineWhenSelected set, the selected state draws a
        ' red outline 3 pixels wide instead of the black one.
        AddHandler oButton.Click, Sub()
                                      oButton.SelectedState = Not oButton.SelectedState
                                      Console.WriteLine("Click: SelectedState = " & oButton.SelectedState)
                                  End Sub
        oForm.Controls.Add(oButton)

        ' The licence form is opened from Shown so that the main form is already visible.
        ' StartPosition Manual makes the Location of 260, 0 take effect, which is just right of
        ' the 240-pixel-wide client area.
        AddHandler oForm.Shown, Sub()
                                    Using oEULA As New formEULA With {.EULA_Resource = "Example licence text, set through EULA_Resource.", .StartPosition = FormStartPosition.Manual, .Location = New Point(260, 0)}
                                        ' ShowDialog with oForm as owner keeps the licence form
                                        ' modal over the example until it is closed.
                                        oEULA.ShowDialog(oForm)
                                    End Using
                                End Sub
        Application.Run(oForm)
    End Sub
End Module
