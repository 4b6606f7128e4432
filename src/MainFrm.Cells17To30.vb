Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

#Region "CASILLAS"
#Region "1,1-1,2-1,3-1,4-1,5-1,6-6.1-6,2-6,3-6,4-6,5-6,6"
    ''' <summary>
    ''' Every square sends its events to the same DoBoard methods, so board behaviour is changed
    ''' there, not here. A square reacts only to events that some Handles clause lists for its
    ''' field, so a new square needs its own set of handlers.
    ''' </summary>
    Private Sub c_57MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r57_g27.MouseLeave
        ' In this file only MouseLeave and DragLeave of c_r57_g27 are bound. MouseLeave carries
        ' plain EventArgs with no position or button, so the shared routine can learn nothing here
        ' except which square it was, through sender.
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_57_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r57_g27.DragLeave
        ' DragLeave gives no drag data and only untyped event arguments, so the square itself is
        ' passed. The field is used instead of sender. This matches sender only because this
        ' Handles clause names a single control. Adding another control to the clause would still
        ' pass c_r57_g27.
        DoBoardDragLeave(sender, e, (c_r57_g27))
    End Sub
    ''' <summary>
    ''' Mouse events pass only sender and e, so the shared logic can tell squares apart only through
    ''' sender.
    ''' </summary>
    Private Sub c_48_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r48_g18.MouseUp
        ' e.Location is measured from the square where the press began, because that control keeps
        ' mouse capture. A release over a neighbouring square can therefore report coordinates
        ' outside c_r48_g18's bounds, including negative ones.
        DoBoardMouseUp(sender, e)
    End Sub
    ''' <summary>
    ''' None of this square's drag handlers run unless c_r48_g18.AllowDrop is True. PictureBox hides
    ''' AllowDrop from the designer's property grid, so the property has to be set in code for drag
    ''' events to reach this handler.
    ''' </summary>
    Private Sub c_48_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r48_g18.DragEnter
        ' The cast holds because the Handles clause names only a PictureBox field. Any other
        ' sender would throw InvalidCastException here, before the shared logic runs. Both the
        ' untyped sender and the typed square are passed along.
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_48_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r48_g18.DragDrop
        ' a is the PictureBox carried by the drag and c is the square receiving the drop. GetData
        ' returns Nothing when the drag data holds no PictureBox. CType passes that Nothing
        ' through without throwing, so DoBoardDragDrop can receive a as Nothing.
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        ' c is cast from sender, and this handler is bound to c_r48_g18 alone, so c and c_r48_g18
        ' are the same control. The drop target never comes from the drag data.
        Dim c As PictureBox = CType(sender, PictureBox)
        ' e goes along as well, so the shared routine can read e.KeyState, which holds the
        ' modifier keys and mouse buttons down at the moment of the drop, and can set e.Effect.
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_48_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r48_g18.MouseMove
        ' After a MouseDown on c_r48_g18 the square holds mouse capture. MouseMove then keeps
        ' arriving here, with coordinates relative to this square, even while the pointer is over
        ' other squares, until the button is released.
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_48_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r48_g18.MouseDown
        ' MouseDown is raised for left, right and middle buttons alike. Nothing here filters on
        ' e.Button, so every press of any button reaches DoBoardMouseDown.
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_48MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r48_g18.MouseLeave
        ' The method name lacks the underscore its neighbours use. VB binds a handler through its
        ' Handles clause alone, so the method name has no effect on which event it handles.
        ' Renaming the field c_r48_g18, though, means updating every Handles clause that names it.
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_48_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r48_g18.DragLeave
        ' Of the seven handlers bound to c_r48_g18, DragLeave is the only one that passes the
        ' field itself in addition to sender. The others pass sender and, for DragEnter and
        ' DragDrop, a PictureBox cast from it.
        DoBoardDragLeave(sender, e, (c_r48_g18))
    End Sub
    ''' <summary>
    ''' c_r60_g30 and c_r30_g60, handled further down, are separate fields whose digit pairs are
    ''' swapped. When a block is copied to make handlers for another square, all seven Handles
    ''' clauses and the DragLeave argument must be changed. Otherwise two handlers end up bound to
    ''' the same square while the intended square gets none.
    ''' </summary>
    Private Sub c_60_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r60_g30.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_60_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r60_g30.DragEnter
        ' For a conversion from Object to a class, CType does the same runtime check as
        ' DirectCast, because PictureBox declares no conversion operators. A sender that is not a
        ' PictureBox throws InvalidCastException either way, so the CType used in this file and
        ' the DirectCast used in Cells02To16 behave alike.
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_60_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r60_g30.DragDrop
        ' GetData(Type) looks the data up under the type's full name as the format. Only data
        ' stored under the PictureBox format comes back; text, files or any other format yield
        ' Nothing, which is then passed on as a.
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_60_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r60_g30.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_60_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r60_g30.MouseDown
        ' e.X and e.Y are measured from the top-left corner of c_r60_g30, not of the form. A press
        ' at the same spot on any two squares therefore gives the same coordinates, and only
        ' sender tells the squares apart.
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_60MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r60_g30.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_60_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r60_g30.DragLeave
        ' DragLeave gets plain EventArgs. Unlike DragEnter, the shared routine here has no
        ' e.Effect to set and no drag data to read; it learns only which square the drag left.
        DoBoardDragLeave(sender, e, (c_r60_g30))
    End Sub
    Private Sub c_47_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r47_g17.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_47_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r47_g17.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        ' DragEnter is raised on every entry, not once per drag. A drag that leaves c_r47_g17 and
        ' comes back raises DragEnter again after the intervening DragLeave, so anything
        ' DoBoardDragEnter sets up can run several times during one drag.
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_47_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r47_g17.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_47_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r47_g17.MouseMove
        ' e.Button reports the buttons held during the move and is MouseButtons.None when the
        ' pointer merely passes over the square. The same handler therefore serves both hovering
        ' and movement with a button held.
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_47_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r47_g17.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_47MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r47_g17.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_47_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r47_g17.DragLeave
        DoBoardDragLeave(sender, e, (c_r47_g17))
    End Sub
    Private Sub c_59_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r59_g29.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_59_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r59_g29.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_59_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r59_g29.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_59_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r59_g29.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_59_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r59_g29.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_59MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r59_g29.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_59_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r59_g29.DragLeave
        DoBoardDragLeave(sender, e, (c_r59_g29))
    End Sub
    ''' <summary>
    ''' c_r30_g60 is the swapped-digit partner of c_r60_g30 above. The two names differ only in the
    ''' order of their digit pairs, so a typo between them still compiles and quietly binds a
    ''' handler to the wrong square.
    ''' </summary>
    Private Sub c_30_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r30_g60.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_30_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r30_g60.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_30_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r30_g60.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_30_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r30_g60.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_30_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r30_g60.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_30MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r30_g60.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_30_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r30_g60.DragLeave
        DoBoardDragLeave(sender, e, (c_r30_g60))
    End Sub
    ''' <summary>
    ''' c_r18_g48 pairs in the same way with c_r48_g18, the first full block in this file. Both are
    ''' distinct controls, each with its own seven handlers, so check both numbers when editing
    ''' either set of Handles clauses.
    ''' </summary>
    Private Sub c_18_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r18_g48.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_18_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r18_g48.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_18_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r18_g48.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_18_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r18_g48.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_18_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r18_g48.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_18MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r18_g48.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_18_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r18_g48.DragLeave
        DoBoardDragLeave(sender, e, (c_r18_g48))
    End Sub
    ''' <summary>
    ''' This is the same swapped-digit pairing again: c_r29_g59 here and c_r59_g29 earlier, and
    ''' further on c_r17_g47 with c_r47_g17.
    ''' </summary>
    Private Sub c_29_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r29_g59.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_29_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r29_g59.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_29_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r29_g59.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_29_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r29_g59.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_29_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r29_g59.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_29MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r29_g59.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_29_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r29_g59.DragLeave
        DoBoardDragLeave(sender, e, (c_r29_g59))
    End Sub
    Private Sub c_17_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r17_g47.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_17_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r17_g47.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_17_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r17_g47.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_17_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r17_g47.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_17_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r17_g47.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_17MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r17_g47.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_17_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r17_g47.DragLeave
        DoBoardDragLeave(sender, e, (c_r17_g47))
    End Sub
    Private Sub c_28_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r28_g58.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_28_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r28_g58.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_28_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r28_g58.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_28_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r28_g58.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_28_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r28_g58.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_28MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r28_g58.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_28_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r28_g58.DragLeave
        DoBoardDragLeave(sender, e, (c_r28_g58))
    End Sub
    Private Sub c_19_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r19_g49.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_19_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r19_g49.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_19_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r19_g49.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_19_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r19_g49.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_19_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r19_g49.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_19MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r19_g49.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_19_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r19_g49.DragLeave
        DoBoardDragLeave(sender, e, (c_r19_g49))
    End Sub
    ''' <summary>
    ''' c_r27_g57 has all seven handlers. Its swapped-digit partner c_r57_g27 has only MouseLeave
    ''' and DragLeave bound in this file, so within this file only c_r27_g57 of the two reacts to
    ''' presses, moves and drops.
    ''' </summary>
    Private Sub c_27_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r27_g57.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_27_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r27_g57.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_27_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r27_g57.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_27_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r27_g57.MouseMove
        ' MouseMove can arrive at a high rate while the pointer moves. Whatever time
        ' DoBoardMouseMove takes is paid on each event, on the UI thread, and delays painting and
        ' other input.
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_27_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r27_g57.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_27MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r27_g57.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_27_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r27_g57.DragLeave
        DoBoardDragLeave(sender, e, (c_r27_g57))
    End Sub
    Private Sub c_21_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r21_g51.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_21_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r21_g51.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_21_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r21_g51.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_21_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r21_g51.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_21_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r21_g51.MouseDown
        ' A double click on the square raises MouseDown twice, the second time with e.Clicks equal
        ' to 2. This handler does not tell the two apart, so DoBoardMouseDown receives both.
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_21MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r21_g51.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_21_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r21_g51.DragLeave
        DoBoardDragLeave(sender, e, (c_r21_g51))
    End Sub
    Private Sub c_26_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r26_g56.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_26_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r26_g56.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_26_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r26_g56.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_26_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r26_g56.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_26_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r26_g56.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_26MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r26_g56.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_26_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r26_g56.DragLeave
        DoBoardDragLeave(sender, e, (c_r26_g56))
    End Sub
    Private Sub c_20_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r20_g50.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_20_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r20_g50.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        ' In DragEventArgs, e.X and e.Y are screen coordinates, unlike the client coordinates in
        ' the mouse events. c.PointToClient converts them to a position on the square.
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_20_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r20_g50.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_20_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r20_g50.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_20_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r20_g50.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_20MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r20_g50.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_20_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r20_g50.DragLeave
        DoBoardDragLeave(sender, e, (c_r20_g50))
    End Sub
    Private Sub c_25_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r25_g55.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_25_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r25_g55.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_25_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r25_g55.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        ' Whatever e.Effect holds when this handler returns is reported to the drag source as the
        ' result of its DoDragDrop call.
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_25_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r25_g55.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_25_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r25_g55.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_25MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r25_g55.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_25_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r25_g55.DragLeave
        DoBoardDragLeave(sender, e, (c_r25_g55))
    End Sub
    Private Sub c_23_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r23_g53.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_23_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r23_g53.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_23_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r23_g53.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_23_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r23_g53.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_23_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r23_g53.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_23MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r23_g53.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_23_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r23_g53.DragLeave
        DoBoardDragLeave(sender, e, (c_r23_g53))
    End Sub
    Private Sub c_24_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r24_g54.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_24_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r24_g54.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
    Private Sub c_24_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r24_g54.DragDrop
        Dim a As PictureBox = CType(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragDrop(sender, e, a, c)
    End Sub
    Private Sub c_24_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r24_g54.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_24_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r24_g54.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_24MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c_r24_g54.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_24_DragLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_r24_g54.DragLeave
        DoBoardDragLeave(sender, e, (c_r24_g54))
    End Sub
    ''' <summary>
    ''' c_r22_g52's MouseUp and DragEnter are bound here. Its DragDrop, MouseMove, MouseDown,
    ''' MouseLeave and DragLeave handlers sit in MainFrm.Cells02To16. VB merges the Handles clauses
    ''' of all partial declarations of MainFrm, so the square gets all seven, and changing its
    ''' behaviour means looking in both files.
    ''' </summary>
    Private Sub c_22_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles c_r22_g52.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    ''' <summary>
    ''' The DragEnter for c_r22_g52 lives here, while its DragDrop lives in Cells02To16. Both take
    ''' the square from sender, so moving either handler between the two files changes nothing at
    ''' run time, provided its Handles clause still names c_r22_g52.
    ''' </summary>
    Private Sub c_22_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles c_r22_g52.DragEnter
        Dim c As PictureBox = CType(sender, PictureBox)
        DoBoardDragEnter(sender, e, c)
    End Sub
#End Region
#End Region
End Class
