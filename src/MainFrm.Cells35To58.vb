Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Drag events reach this square only while its AllowDrop property is True. PictureBox keeps
    ''' AllowDrop out of the designer's property grid, so it has to be switched on in code before
    ''' this handler, or any DragEnter or DragDrop wrapper below, can run.
    ''' </summary>
    Private Sub c_41_DragDrop(sender As Object, e As DragEventArgs) Handles c_r41_g11.DragDrop
        ' GetData looks for data stored under the PictureBox type and returns Nothing if there is
        ' none. CType leaves Nothing as Nothing, so cS can be Nothing here while cD cannot.
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        ' The cast only holds because every Handles clause in this class names a PictureBox field.
        ' If this handler is attached to a control of another type, the cast throws
        ' InvalidCastException.
        Dim cD As PictureBox = CType(sender, PictureBox)
        ' The dragged piece's square (cS) and the drop target (cD) are passed separately,
        ' alongside the raw sender and event args. DragLeave is not raised on the square that
        ' takes the drop, so that square sees DragEnter and then DragDrop only.
        DoBoardDragDrop(sender, e, cS, cD)

    End Sub

    ''' <summary>
    ''' MouseMove is raised for every pointer movement over the square, not only during a press.
    ''' With no button down, e.Button is MouseButtons.None, and DoBoardMouseMove is still called at
    ''' a high rate while the pointer hovers.
    ''' </summary>
    Private Sub c_41_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r41_g11.MouseMove
        ' e.X and e.Y are in the square's own client coordinates. Outside a drag operation, the
        ' control captures the mouse on MouseDown, so moves keep arriving here while the button is
        ' held, even past the edges. If the square were 60 pixels wide, a pointer 5 pixels beyond
        ' its right edge would report e.X = 65.
        DoBoardMouseMove(sender, e)
    End Sub


    ''' <summary>
    ''' Windows Forms raises MouseDown on every press, including each press of a double-click.
    ''' e.Clicks is 2 on the second press, so DoBoardMouseDown sees both presses and can tell them
    ''' apart only through that count.
    ''' </summary>
    Private Sub c_41_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r41_g11.MouseDown
        ' The wrapper adds nothing beyond sender, so a change to how a press behaves belongs in
        ' DoBoardMouseDown. That change then applies to every square that forwards here.
        DoBoardMouseDown(sender, e)
    End Sub

    ''' <summary>
    ''' This method name lacks the underscore used by its neighbours, but only the Handles clause
    ''' binds the event. Renaming any of these wrappers changes nothing.
    ''' </summary>
    Private Sub c_41MouseLeave(sender As Object, e As EventArgs) Handles c_r41_g11.MouseLeave
        ' MouseLeave supplies plain EventArgs, so no pointer position reaches DoBoardMouseLeave.
        ' The square that was left is known only through sender.
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' DragLeave is raised when a drag crosses out of this square without dropping. It is also
    ''' raised when the drag is cancelled, for example with Esc, while the pointer is over the
    ''' square.
    ''' </summary>
    Private Sub c_41_DragLeave(sender As Object, e As EventArgs) Handles c_r41_g11.DragLeave
        ' The parentheses pass the field by value, so DoBoardDragLeave cannot reassign c_r41_g11
        ' even if its parameter is ByRef. The field holds the same control that arrives as sender.
        ' Every DragLeave wrapper below follows this pattern.
        DoBoardDragLeave(sender, e, (c_r41_g11))
    End Sub


    ''' <summary>
    ''' The mouse handlers carry no drag data, so the shared routines can identify the square only
    ''' through sender.
    ''' </summary>
    Private Sub c_35_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r35_g05.MouseUp
        ' Outside a drag operation, mouse capture sends MouseUp to the square where the button
        ' went down, not the one under the pointer at release. Sender here is therefore the
        ' pressed square even when the button is released over another square.
        DoBoardMouseUp(sender, e)
    End Sub

    ''' <summary>
    ''' Windows Forms raises DragDrop on this square only if the drag effect is something other than
    ''' None when the button is released. No DragOver handler is wired here, so that effect has to
    ''' come from DoBoardDragEnter.
    ''' </summary>
    Private Sub c_35_DragEnter(sender As Object, e As DragEventArgs) Handles c_r35_g05.DragEnter
        ' cFrom is the square being entered, the same control as sender. It is not the square the
        ' drag started from.
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        ' DragEnter fires afresh each time the pointer crosses into the square during one drag.
        ' Leaving and re-entering twice gives two DragEnter and DragLeave pairs, so
        ' DoBoardDragEnter runs once per entry, not once per drag.
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    ''' <summary>
    ''' The Handles clause needs c_r35_g05 to be a WithEvents field. Assigning another control to
    ''' that field detaches all seven handlers of this square from the old control and attaches them
    ''' to the new one.
    ''' </summary>
    Private Sub c_35_DragDrop(sender As Object, e As DragEventArgs) Handles c_r35_g05.DragDrop
        ' GetData(Type) looks up the format named after the type's full name. A drag that stored
        ' its PictureBox under a different format string is therefore not found here, even when
        ' the object itself is a PictureBox.
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        ' DragEventArgs.X and Y are screen coordinates, unlike the client coordinates the mouse
        ' wrappers pass on. Mapping the drop point onto the square takes cD.PointToClient.
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_35_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r35_g05.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_35_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r35_g05.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_35MouseLeave(sender As Object, e As EventArgs) Handles c_r35_g05.MouseLeave
        ' Every shared routine receives sender as Object. The DragEnter and DragDrop wrappers cast
        ' it to PictureBox first, while the mouse wrappers leave any cast to the routine they
        ' call.
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_35_DragLeave(sender As Object, e As EventArgs) Handles c_r35_g05.DragLeave
        DoBoardDragLeave(sender, e, (c_r35_g05))
    End Sub


    ''' <summary>
    ''' In each field name here, the second number is the first minus 30, as in c_r36_g06 or
    ''' c_r53_g23. The wrapper prefix, such as c_36, repeats only the first number. The order of
    ''' square groups in the class has no effect on which handler runs.
    ''' </summary>
    Private Sub c_36_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r36_g06.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    ''' <summary>
    ''' e.Data in DragEnter carries the same contents that DragDrop later reads with GetData. The
    ''' type of the dragged data is therefore already known when the pointer first enters the
    ''' square.
    ''' </summary>
    Private Sub c_36_DragEnter(sender As Object, e As DragEventArgs) Handles c_r36_g06.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_36_DragDrop(sender As Object, e As DragEventArgs) Handles c_r36_g06.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        ' When a piece is dropped back on the square it came from, the PictureBox in the data and
        ' sender are one object. DoBoardDragDrop then receives the same reference as both cS and
        ' cD.
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_36_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r36_g06.MouseMove
        ' Handles accepts these signatures because MouseMove, MouseDown and MouseUp pass
        ' MouseEventArgs, while MouseLeave and DragLeave pass plain EventArgs. Giving a parameter
        ' a type the event does not supply stops the class compiling.
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_36_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r36_g06.MouseDown
        ' e.Location on a press is relative to this square, so the same spot on two squares gives
        ' the same numbers. Only sender separates the two presses.
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_36MouseLeave(sender As Object, e As EventArgs) Handles c_r36_g06.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_36_DragLeave(sender As Object, e As EventArgs) Handles c_r36_g06.DragLeave
        DoBoardDragLeave(sender, e, (c_r36_g06))
    End Sub


    ''' <summary>
    ''' c_r42_g12 follows the same seven-handler pattern as c_r35_g05. It differs only in the field
    ''' named by each Handles clause.
    ''' </summary>
    Private Sub c_42_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r42_g12.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_42_DragEnter(sender As Object, e As DragEventArgs) Handles c_r42_g12.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_42_DragDrop(sender As Object, e As DragEventArgs) Handles c_r42_g12.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_42_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r42_g12.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_42_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r42_g12.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_42MouseLeave(sender As Object, e As EventArgs) Handles c_r42_g12.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_42_DragLeave(sender As Object, e As EventArgs) Handles c_r42_g12.DragLeave
        DoBoardDragLeave(sender, e, (c_r42_g12))
    End Sub


    Private Sub c_39_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r39_g09.MouseUp
        ' A press and release without a drag raise MouseDown and then MouseUp on the same square,
        ' followed by Click, which no wrapper in this class handles.
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_39_DragEnter(sender As Object, e As DragEventArgs) Handles c_r39_g09.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_39_DragDrop(sender As Object, e As DragEventArgs) Handles c_r39_g09.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        ' DoBoardDragDrop is the only shared routine here that receives two squares. Every other
        ' routine gets a single control, through sender alone or through sender plus the same
        ' control again.
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_39_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r39_g09.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_39_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r39_g09.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_39MouseLeave(sender As Object, e As EventArgs) Handles c_r39_g09.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_39_DragLeave(sender As Object, e As EventArgs) Handles c_r39_g09.DragLeave
        ' DragLeave's e is plain EventArgs, so neither position nor data arrives with it. The
        ' wrapper cannot tell which square, if any, the pointer moved to.
        DoBoardDragLeave(sender, e, (c_r39_g09))
    End Sub


    Private Sub c_37_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r37_g07.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_37_DragEnter(sender As Object, e As DragEventArgs) Handles c_r37_g07.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_37_DragDrop(sender As Object, e As DragEventArgs) Handles c_r37_g07.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        ' After DoBoardDragDrop returns, the e.Effect it left is handed back to the code that
        ' started the drag as the return value of its DoDragDrop call.
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_37_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r37_g07.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_37_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r37_g07.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_37MouseLeave(sender As Object, e As EventArgs) Handles c_r37_g07.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_37_DragLeave(sender As Object, e As EventArgs) Handles c_r37_g07.DragLeave
        DoBoardDragLeave(sender, e, (c_r37_g07))
    End Sub


    Private Sub c_38_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r38_g08.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_38_DragEnter(sender As Object, e As DragEventArgs) Handles c_r38_g08.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        ' Drag events are raised from inside the drag loop on the UI thread, so DoBoardDragEnter
        ' runs on the thread that owns the squares and can change them without Invoke.
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_38_DragDrop(sender As Object, e As DragEventArgs) Handles c_r38_g08.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_38_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r38_g08.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_38_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r38_g08.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_38MouseLeave(sender As Object, e As EventArgs) Handles c_r38_g08.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_38_DragLeave(sender As Object, e As EventArgs) Handles c_r38_g08.DragLeave
        DoBoardDragLeave(sender, e, (c_r38_g08))
    End Sub


    Private Sub c_40_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r40_g10.MouseUp
        ' The wrapper does not filter by button, so releasing the right or middle button also
        ' arrives here. e.Button tells DoBoardMouseUp which button was released.
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_40_DragEnter(sender As Object, e As DragEventArgs) Handles c_r40_g10.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_40_DragDrop(sender As Object, e As DragEventArgs) Handles c_r40_g10.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_40_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r40_g10.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_40_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r40_g10.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_40MouseLeave(sender As Object, e As EventArgs) Handles c_r40_g10.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_40_DragLeave(sender As Object, e As EventArgs) Handles c_r40_g10.DragLeave
        DoBoardDragLeave(sender, e, (c_r40_g10))
    End Sub


    Private Sub c_53_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r53_g23.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_53_DragEnter(sender As Object, e As DragEventArgs) Handles c_r53_g23.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        ' sender and cFrom are one object. The typed copy only spares DoBoardDragEnter a cast.
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_53_DragDrop(sender As Object, e As DragEventArgs) Handles c_r53_g23.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_53_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r53_g23.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_53_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r53_g23.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_53MouseLeave(sender As Object, e As EventArgs) Handles c_r53_g23.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_53_DragLeave(sender As Object, e As EventArgs) Handles c_r53_g23.DragLeave
        DoBoardDragLeave(sender, e, (c_r53_g23))
    End Sub


    Private Sub c_55_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r55_g25.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_55_DragEnter(sender As Object, e As DragEventArgs) Handles c_r55_g25.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_55_DragDrop(sender As Object, e As DragEventArgs) Handles c_r55_g25.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        ' cD is always the same object as sender, so the only value this wrapper adds to the call
        ' is cS, taken from the drag data.
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_55_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r55_g25.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_55_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r55_g25.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_55MouseLeave(sender As Object, e As EventArgs) Handles c_r55_g25.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_55_DragLeave(sender As Object, e As EventArgs) Handles c_r55_g25.DragLeave
        ' The field inside the parentheses must be the one named in this method's Handles clause.
        ' Otherwise the third argument stops matching sender, and DoBoardDragLeave receives two
        ' different squares.
        DoBoardDragLeave(sender, e, (c_r55_g25))
    End Sub


    Private Sub c_52_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r52_g22.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_52_DragEnter(sender As Object, e As DragEventArgs) Handles c_r52_g22.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_52_DragDrop(sender As Object, e As DragEventArgs) Handles c_r52_g22.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_52_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r52_g22.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_52_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r52_g22.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_52MouseLeave(sender As Object, e As EventArgs) Handles c_r52_g22.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_52_DragLeave(sender As Object, e As EventArgs) Handles c_r52_g22.DragLeave
        DoBoardDragLeave(sender, e, (c_r52_g22))
    End Sub


    Private Sub c_54_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r54_g24.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_54_DragEnter(sender As Object, e As DragEventArgs) Handles c_r54_g24.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_54_DragDrop(sender As Object, e As DragEventArgs) Handles c_r54_g24.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_54_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r54_g24.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_54_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r54_g24.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_54MouseLeave(sender As Object, e As EventArgs) Handles c_r54_g24.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_54_DragLeave(sender As Object, e As EventArgs) Handles c_r54_g24.DragLeave
        ' Each group only forwards events, so editing one group leaves the others unchanged.
        ' Behaviour shared by all squares lives in the DoBoard routines.
        DoBoardDragLeave(sender, e, (c_r54_g24))
    End Sub


    Private Sub c_51_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r51_g21.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_51_DragEnter(sender As Object, e As DragEventArgs) Handles c_r51_g21.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_51_DragDrop(sender As Object, e As DragEventArgs) Handles c_r51_g21.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_51_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r51_g21.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_51_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r51_g21.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_51MouseLeave(sender As Object, e As EventArgs) Handles c_r51_g21.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_51_DragLeave(sender As Object, e As EventArgs) Handles c_r51_g21.DragLeave
        DoBoardDragLeave(sender, e, (c_r51_g21))
    End Sub


    Private Sub c_56_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r56_g26.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_56_DragEnter(sender As Object, e As DragEventArgs) Handles c_r56_g26.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_56_DragDrop(sender As Object, e As DragEventArgs) Handles c_r56_g26.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        ' e.KeyState gives the keys and mouse buttons held at the moment of the drop as bit flags,
        ' for example 8 when Ctrl is held. It passes through untouched inside e.
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_56_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r56_g26.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_56_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r56_g26.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_56MouseLeave(sender As Object, e As EventArgs) Handles c_r56_g26.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_56_DragLeave(sender As Object, e As EventArgs) Handles c_r56_g26.DragLeave
        ' DragLeave on this square can be followed at once by DragEnter on a neighbouring square.
        ' DoBoardDragLeave and DoBoardDragEnter may then run back to back for two different
        ' controls.
        DoBoardDragLeave(sender, e, (c_r56_g26))
    End Sub


    Private Sub c_50_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r50_g20.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_50_DragEnter(sender As Object, e As DragEventArgs) Handles c_r50_g20.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_50_DragDrop(sender As Object, e As DragEventArgs) Handles c_r50_g20.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_50_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r50_g20.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_50_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r50_g20.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_50MouseLeave(sender As Object, e As EventArgs) Handles c_r50_g20.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_50_DragLeave(sender As Object, e As EventArgs) Handles c_r50_g20.DragLeave
        DoBoardDragLeave(sender, e, (c_r50_g20))
    End Sub


    Private Sub c_58_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r58_g28.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_58_DragEnter(sender As Object, e As DragEventArgs) Handles c_r58_g28.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_58_DragDrop(sender As Object, e As DragEventArgs) Handles c_r58_g28.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_58_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r58_g28.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_58_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r58_g28.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_58MouseLeave(sender As Object, e As EventArgs) Handles c_r58_g28.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_58_DragLeave(sender As Object, e As EventArgs) Handles c_r58_g28.DragLeave
        DoBoardDragLeave(sender, e, (c_r58_g28))
    End Sub


    Private Sub c_49_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r49_g19.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_49_DragEnter(sender As Object, e As DragEventArgs) Handles c_r49_g19.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_49_DragDrop(sender As Object, e As DragEventArgs) Handles c_r49_g19.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        ' For a piece dragged from c_r58_g28 and released here, cS is c_r58_g28 and cD is
        ' c_r49_g19. Sender and cD are both c_r49_g19.
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_49_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r49_g19.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_49_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r49_g19.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub

    Private Sub c_49MouseLeave(sender As Object, e As EventArgs) Handles c_r49_g19.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    Private Sub c_49_DragLeave(sender As Object, e As EventArgs) Handles c_r49_g19.DragLeave
        DoBoardDragLeave(sender, e, (c_r49_g19))
    End Sub


    Private Sub c_57_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r57_g27.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub

    Private Sub c_57_DragEnter(sender As Object, e As DragEventArgs) Handles c_r57_g27.DragEnter
        Dim cFrom As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, cFrom)
    End Sub

    Private Sub c_57_DragDrop(sender As Object, e As DragEventArgs) Handles c_r57_g27.DragDrop
        Dim cS As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim cD As PictureBox = CType(sender, PictureBox)
        ' DragDrop is raised only on the one square under the pointer at release, so only one
        ' DragDrop wrapper runs for each completed drop.
        DoBoardDragDrop(sender, e, cS, cD)
    End Sub

    Private Sub c_57_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r57_g27.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub

    Private Sub c_57_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r57_g27.MouseDown
        ' A press on c_r57_g27 reaches DoBoardMouseDown with that square as sender. Through
        ' capture, the moves and the release that follow the press also come back to c_r57_g27's
        ' own wrappers above.
        DoBoardMouseDown(sender, e)
    End Sub

End Class
