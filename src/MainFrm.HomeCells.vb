Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

#Region "Mouse Events"
    ''' <summary>
    ''' Mouse leave and drag leave go through separate routines. While a drag is in progress,
    ''' Windows Forms raises DragEnter, DragLeave and DragDrop on the squares under the pointer
    ''' instead of MouseMove and MouseLeave. Highlighting therefore has to be cleared on both paths,
    ''' or a square stays lit after a dragged piece passes over it.
    ''' </summary>
    Private Sub c_31MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r31_g01.MouseLeave
        ' DoBoardMouseLeave receives only sender and e, while DoBoardDragLeave also gets the
        ' square as its own argument. On this path the shared routine can find the square through
        ' sender alone, and sender is c_r31_g01 because it is the only control in the Handles
        ' clause.
        DoBoardMouseLeave(sender, e)
    End Sub
    ''' <summary>
    ''' DragLeave is raised when a dragged piece moves off this square. It is also raised when the
    ''' drag is cancelled, for example with Escape, while the pointer is still over the square, so
    ''' both cases end in DoBoardDragLeave.
    ''' </summary>
    Private Sub c_31_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r31_g01.DragLeave
        ' The parentheses make the field an expression, so it is passed by value. Even if the
        ' DoBoardDragLeave parameter is declared ByRef, the routine cannot replace c_r31_g01
        ' itself. Here the field is the same control as sender.
        DoBoardDragLeave(sender, e, (c_r31_g01))
    End Sub
    ''' <summary>
    ''' The mouse handlers pass nothing that identifies the square, so the shared routines can tell
    ''' squares apart only through sender. A control captures the mouse when a button goes down on
    ''' it, so MouseUp is raised on the square where the press started, not necessarily on the
    ''' square under the pointer at release.
    ''' </summary>
    Private Sub green_home1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home1.MouseUp
        ' When the press started on this square and the pointer has since moved off it, e still
        ' carries coordinates relative to this square. A release 5 pixels to its left therefore
        ' arrives here with e.X equal to -5.
        DoBoardMouseUp(sender, e)
    End Sub
    ''' <summary>
    ''' These drag events reach the square only while its AllowDrop property is True. PictureBox
    ''' keeps that property out of the designer's property grid, so it can only be set from code.
    ''' </summary>
    Private Sub green_home1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home1.DragEnter
        ' The cast throws InvalidCastException if this handler is ever attached to a control that
        ' is not a PictureBox. For this field it always succeeds. Windows Forms raises DragDrop on
        ' the square only if the drop effect chosen during DragEnter or DragOver is allowed, which
        ' is why e is passed through.
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    ''' <summary>
    ''' A completed drop raises DragDrop on this square and no DragLeave, so the DragLeave handler
    ''' below does not run for the square that receives the piece.
    ''' </summary>
    Private Sub green_home1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home1.DragDrop
        ' The dragged piece is looked up by its type as the data format. GetData returns Nothing
        ' when the drag carries no data stored under PictureBox, so the first PictureBox argument
        ' can be Nothing, for example when something is dragged in from another application. The
        ' argument order is dragged piece first, then the square it was dropped on, which is
        ' sender.
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    ''' <summary>
    ''' MouseMove is raised for every pointer movement over the square, not once per entry, so
    ''' DoBoardMouseMove runs many times while the pointer rests over one square.
    ''' </summary>
    Private Sub green_home1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home1.MouseMove
        ' Because of mouse capture, MouseMove keeps arriving here while a button is held, even
        ' after the pointer crosses onto other squares. During MouseMove, e.Button holds every
        ' button still down, while MouseDown and MouseUp report only the button that changed.
        DoBoardMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' No button is filtered here, so left, right and middle presses all reach DoBoardMouseDown.
    ''' Any difference in how they are treated rests on e.Button inside the shared routine.
    ''' </summary>
    Private Sub green_home1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home1.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    ''' <summary>
    ''' This handler name lacks the underscore the other handlers use. Visual Basic binds it through
    ''' the Handles clause alone, which requires green_home1 to be a WithEvents field, so renaming
    ''' the method does not change which event it receives.
    ''' </summary>
    Private Sub green_home1MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home1.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub green_home1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home1.DragLeave
        ' Passing the field gives DoBoardDragLeave the same control as sender. As with the other
        ' DragLeave handlers, the parentheses keep the field from being replaced if the parameter
        ' is ByRef.
        DoBoardDragLeave(sender, e, (green_home1))
    End Sub
    ''' <summary>
    ''' Each of the twelve home squares, six green and six red, wires the same seven events
    ''' (MouseUp, DragEnter, DragDrop, MouseMove, MouseDown, MouseLeave and DragLeave) to the same
    ''' shared routines. A change in how one event is forwarded has to be repeated in all twelve
    ''' blocks and in the c_r01_g31 block that follows them.
    ''' </summary>
    Private Sub green_home2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home2.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    ''' <summary>
    ''' sender and the cast PictureBox are the same control, green_home2, so the shared routine
    ''' receives it twice: once untyped and once typed.
    ''' </summary>
    Private Sub green_home2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home2.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    ''' <summary>
    ''' If the drag carries green_home2 itself as its data, a drop back onto it passes the same
    ''' reference as both the dragged piece and the target.
    ''' </summary>
    Private Sub green_home2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home2.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub green_home2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home2.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub green_home2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home2.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub green_home2MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home2.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub green_home2_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home2.DragLeave
        ' green_home2 is a WithEvents field, so assigning it a new PictureBox would move every
        ' Handles green_home2 clause onto the new control. Passing the value in parentheses means
        ' DoBoardDragLeave cannot cause that reassignment, even through a ByRef parameter.
        DoBoardDragLeave(sender, e, (green_home2))
    End Sub
    ''' <summary>
    ''' This block differs from green_home2's only in the Handles clauses and in the field passed to
    ''' DoBoardDragLeave. A copied block that kept the old field name would still compile, but its
    ''' DragLeave call would name a different square than sender.
    ''' </summary>
    Private Sub green_home3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home3.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub green_home3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home3.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    Private Sub green_home3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home3.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub green_home3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home3.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub green_home3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home3.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub green_home3MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home3.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub green_home3_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home3.DragLeave
        DoBoardDragLeave(sender, e, (green_home3))
    End Sub
    ''' <summary>
    ''' Nothing in these handlers depends on which home square raised the event. The numbers 1 to 6
    ''' in the green names matter only to the Handles clauses and the DragLeave argument.
    ''' </summary>
    Private Sub green_home4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home4.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub green_home4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home4.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    ''' <summary>
    ''' The X and Y values in DragEventArgs are screen coordinates, not positions inside the square.
    ''' A point within green_home4 has to be found by converting them with PointToClient.
    ''' </summary>
    Private Sub green_home4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home4.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub green_home4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home4.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub green_home4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home4.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub green_home4MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home4.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub green_home4_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home4.DragLeave
        DoBoardDragLeave(sender, e, (green_home4))
    End Sub
    Private Sub green_home5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home5.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    ''' <summary>
    ''' Moving within green_home5 raises DragOver rather than more DragEnter events. In Windows
    ''' Forms each DragOver starts with the effect left by the previous event, so the effect chosen
    ''' at entry carries through to the drop unless something changes it.
    ''' </summary>
    Private Sub green_home5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home5.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    Private Sub green_home5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home5.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub green_home5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home5.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub green_home5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home5.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub green_home5MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home5.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub green_home5_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home5.DragLeave
        DoBoardDragLeave(sender, e, (green_home5))
    End Sub
    Private Sub green_home6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home6.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub green_home6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home6.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    Private Sub green_home6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles green_home6.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub green_home6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home6.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub green_home6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles green_home6.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub green_home6MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home6.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    ''' <summary>
    ''' DragLeave carries plain EventArgs with no position and no data, so the dragged piece cannot
    ''' be read from e in DoBoardDragLeave.
    ''' </summary>
    Private Sub green_home6_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles green_home6.DragLeave
        DoBoardDragLeave(sender, e, (green_home6))
    End Sub
    ''' <summary>
    ''' The red home squares use the same forwarding as the green ones. Nothing here says which side
    ''' a square belongs to, so the shared routines have to work that out from sender.
    ''' </summary>
    Private Sub red_home1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home1.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub red_home1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home1.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    ''' <summary>
    ''' GetData with a Type looks the data up under that type's full name, so the piece must have
    ''' been stored under the same format. Data placed under any other format arrives here as
    ''' Nothing.
    ''' </summary>
    Private Sub red_home1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home1.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub red_home1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home1.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub red_home1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home1.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub red_home1MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home1.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    ''' <summary>
    ''' When the pointer crosses directly from one square to a neighbour during a drag, the old
    ''' square's DragLeave runs before the new square's DragEnter. DoBoardDragLeave for red_home1
    ''' therefore finishes before DoBoardDragEnter starts for the square being entered.
    ''' </summary>
    Private Sub red_home1_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home1.DragLeave
        DoBoardDragLeave(sender, e, (red_home1))
    End Sub
    Private Sub red_home2_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home2.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub red_home2_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home2.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    Private Sub red_home2_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home2.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub red_home2_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home2.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub red_home2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home2.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub red_home2MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home2.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub red_home2_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home2.DragLeave
        DoBoardDragLeave(sender, e, (red_home2))
    End Sub
    Private Sub red_home3_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home3.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub red_home3_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home3.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    Private Sub red_home3_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home3.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub red_home3_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home3.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub red_home3_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home3.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub red_home3MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home3.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub red_home3_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home3.DragLeave
        DoBoardDragLeave(sender, e, (red_home3))
    End Sub
    ''' <summary>
    ''' MouseUp is raised for any button that is released, including presses that DoBoardMouseDown
    ''' may have passed over, so DoBoardMouseUp sees every release and has to sort them by e.Button
    ''' itself.
    ''' </summary>
    Private Sub red_home4_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home4.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub red_home4_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home4.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    Private Sub red_home4_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home4.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub red_home4_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home4.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub red_home4_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home4.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub red_home4MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home4.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub red_home4_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home4.DragLeave
        DoBoardDragLeave(sender, e, (red_home4))
    End Sub
    Private Sub red_home5_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home5.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub red_home5_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home5.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    Private Sub red_home5_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home5.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub red_home5_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home5.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub red_home5_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home5.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub red_home5MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home5.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub red_home5_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home5.DragLeave
        DoBoardDragLeave(sender, e, (red_home5))
    End Sub
    ''' <summary>
    ''' Like every home block, this one passes its own field, red_home6, to DoBoardDragLeave,
    ''' matching the square named in its Handles clauses.
    ''' </summary>
    Private Sub red_home6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home6.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub red_home6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home6.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    Private Sub red_home6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles red_home6.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub red_home6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home6.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub red_home6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles red_home6.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub red_home6MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home6.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub red_home6_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles red_home6.DragLeave
        DoBoardDragLeave(sender, e, (red_home6))
    End Sub
    ''' <summary>
    ''' The method names use c_01 while the field is c_r01_g31. Only the Handles clause binds a
    ''' method to a control, so renaming the field means updating this clause, while the method name
    ''' can stay as it is.
    ''' </summary>
    Private Sub c_01_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r01_g31.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    ''' <summary>
    ''' Unlike the c_r31_g01 handlers above, c_r01_g31 forwards all seven events, the same set as a
    ''' home square, so it goes through the same MouseDown, MouseMove and MouseUp sequence in the
    ''' shared routines.
    ''' </summary>
    Private Sub c_01_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r01_g31.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    Private Sub c_01_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r01_g31.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    ''' <summary>
    ''' MouseMove here comes with a position relative to c_r01_g31, whereas the squares wired
    ''' further down report hover only through MouseEnter. The shared routines therefore receive
    ''' different event sequences depending on the square.
    ''' </summary>
    Private Sub c_01_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r01_g31.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_01_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r01_g31.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    ''' <summary>
    ''' This handler and the one for c_r31_g01 end the hover through the same shared routine as the
    ''' home squares, so leave behaviour stays the same across all squares.
    ''' </summary>
    Private Sub c_01MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r01_g31.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    ''' <summary>
    ''' As with the home squares, the field passed here is the same control as sender, and the
    ''' parentheses keep the WithEvents field from being reassigned by DoBoardDragLeave.
    ''' </summary>
    Private Sub c_01_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r01_g31.DragLeave
        DoBoardDragLeave(sender, e, (c_r01_g31))
    End Sub
    ''' <summary>
    ''' This handler uses the same pattern as the home squares: the dragged piece comes from the
    ''' drag data and the target square comes from sender.
    ''' </summary>
    Private Sub c_r00_g61_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r00_g61.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    ''' <summary>
    ''' c_r00_g61 and c_r61_g00 take part in drag and drop and in MouseEnter. None of the handlers
    ''' below forwards a press, release, move or mouse leave on either square.
    ''' </summary>
    Private Sub c_r00_g61_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r00_g61.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    Private Sub c_r00_g61_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r00_g61.DragLeave
        DoBoardDragLeave(sender, e, (c_r00_g61))
    End Sub
    ''' <summary>
    ''' The drop on c_r61_g00 goes through DoBoardDragDrop exactly as on c_r00_g61. The two differ
    ''' only in the control named in each Handles clause, and so in sender.
    ''' </summary>
    Private Sub c_r61_g00_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r61_g00.DragDrop
        DoBoardDragDrop(sender, e, CType(e.Data.GetData(GetType(PictureBox)), PictureBox), CType(sender, PictureBox))
    End Sub
    Private Sub c_r61_g00_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r61_g00.DragEnter
        DoBoardDragEnter(sender, e, CType(sender, PictureBox))
    End Sub
    ''' <summary>
    ''' As on every other square, the value passed is the field itself, so DoBoardDragLeave receives
    ''' c_r61_g00 both as sender and as its third argument.
    ''' </summary>
    Private Sub c_r61_g00_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r61_g00.DragLeave
        DoBoardDragLeave(sender, e, (c_r61_g00))
    End Sub
    ''' <summary>
    ''' These squares use MouseEnter, which is raised once each time the pointer enters a square.
    ''' MouseMove, by contrast, is raised on every movement. All of them share DoBoardMouseEnter, so
    ''' sender is the only way to tell them apart.
    ''' </summary>
    Private Sub c_r61_g00MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r61_g00.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    ''' <summary>
    ''' MouseEnter arrives with plain EventArgs, so DoBoardMouseEnter gets no pointer position or
    ''' button state from e, only the square through sender.
    ''' </summary>
    Private Sub c_r00_g61MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r00_g61.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    ''' <summary>
    ''' MouseEnter is not raised while a drag is under way, because the drag loop reports the
    ''' pointer through DragEnter instead. c_r32_g02 has no DragEnter handler below, so a drag
    ''' passing over it produces no call from these handlers.
    ''' </summary>
    Private Sub c_r32_g02MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r32_g02.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r45_g15MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r45_g15.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r43_g13MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r43_g13.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r33_g03MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r33_g03.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r34_g04MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r34_g04.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r44_g14MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r44_g14.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    ''' <summary>
    ''' The handlers are listed out of numeric order. Their order in the source has no effect on
    ''' when they run, which depends only on which square the pointer enters.
    ''' </summary>
    Private Sub c_r41_g11MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r41_g11.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r35_g05MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r35_g05.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r36_g06MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r36_g06.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r42_g12MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r42_g12.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r39_g09MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r39_g09.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r37_g07MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r37_g07.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r38_g08MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r38_g08.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r40_g10MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r40_g10.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    ''' <summary>
    ''' A fast pointer can jump over a square without touching it, and then no MouseEnter is raised
    ''' for that square. DoBoardMouseEnter sees the squares the pointer landed on, not every square
    ''' it crossed.
    ''' </summary>
    Private Sub c_r53_g23MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r53_g23.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r55_g25MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r55_g25.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r52_g22MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r52_g22.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r54_g24MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r54_g24.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r51_g21MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r51_g21.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r56_g26MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r56_g26.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r50_g20MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r50_g20.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r58_g28MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r58_g28.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r49_g19MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r49_g19.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r57_g27MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r57_g27.MouseEnter
        DoBoardMouseEnter(sender, e)
    End Sub
    Private Sub c_r48_g18MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r48_g18.MouseEnter
        ' c_r48_g18 is the last of the 27 squares that forward MouseEnter here, counting c_r61_g00
        ' and c_r00_g61. Another square can be added with its own handler like this one, or by
        ' appending it to an existing Handles clause, since one handler may list several events.
        DoBoardMouseEnter(sender, e)
    End Sub

#End Region

End Class
