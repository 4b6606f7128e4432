' Routes mouse and drag-and-drop events from a set of board cell controls to shared DoBoard helper
' methods, so the cells wired here all get their behavior from those helpers. Each handler is
' bound to one WithEvents control by its Handles clause and passes the sender and event arguments
' on unchanged. The drag-drop handlers first take the dragged PictureBox out of the drag data and
' cast the sender to the PictureBox that received the drop. The drag-leave handlers also pass the
' cell's own field. The handlers keep no state, so anything about a drag in progress lives in the
' helpers. Windows Forms raises DragEnter on a cell before DragDrop, and raises DragDrop only if
' the effect left by DragEnter or DragOver allows a drop, so the enter and drop handlers work as a
' pair through the helpers.
Partial Public Class MainFrm
    Inherits System.Windows.Forms.Form

#Region "Controls events"

    ''' <summary>
    ''' Handles the drop on c_r22_g52. GetData with a Type asks for data stored under that type's
    ''' format. If the drag carries no PictureBox it yields Nothing, and DirectCast of Nothing gives
    ''' Nothing rather than throwing, so DoBoardDragDrop can receive a null data argument and has to
    ''' cope with it.
    ''' </summary>
    Private Sub c_22_DragDrop(sender As Object, e As DragEventArgs) Handles c_r22_g52.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        ' DirectCast requires the sender to be a PictureBox or a type derived from one. Any other
        ' kind of control added to this Handles clause would throw InvalidCastException here,
        ' before the helper runs.
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        ' The same control is passed twice, once as the untyped sender and once as the typed
        ' target, so the helper can use whichever form it needs.
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    ''' <summary>
    ''' MouseMove fires over and over while the pointer moves across the cell, including while a
    ''' button is held down. The helper gets e.Button and e.Location untouched and must make any
    ''' drag-threshold decision itself.
    ''' </summary>
    Private Sub c_22_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r22_g52.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' Forwards the press on this cell. Whatever the helper records here is what its move and up
    ''' handlers later work from, since this handler stores nothing.
    ''' </summary>
    Private Sub c_22_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r22_g52.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub



    ''' <summary>
    ''' The method name has no underscore before the event name. Only the Handles clause, not the
    ''' method name, binds a handler to c_r22_g52, so renaming the method is harmless but renaming
    ''' the control requires editing the Handles clause.
    ''' </summary>
    Private Sub c_22MouseLeave(sender As Object, e As EventArgs) Handles c_r22_g52.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub

    ''' <summary>
    ''' DragLeave supplies plain EventArgs with no drag data or position. Passing the cell's own
    ''' field lets the helper know which cell the drag just left without casting sender.
    ''' </summary>
    Private Sub c_22_DragLeave(sender As Object, e As EventArgs) Handles c_r22_g52.DragLeave
        ' The parentheses make the field an expression rather than a variable. Even if the
        ' helper's parameter were declared ByRef, it could only reassign a temporary copy and
        ' never the c_r22_g52 field itself.
        DoBoardDragLeave(sender, e, (c_r22_g52))
    End Sub
    ''' <summary>
    ''' In Windows Forms the control that got MouseDown captures the mouse. So this MouseUp reports
    ''' the release of a press that began on c_r09_g39, even when the pointer has moved off the cell
    ''' before the button comes up.
    ''' </summary>
    Private Sub c_09_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r09_g39.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    ''' <summary>
    ''' DragEnter is the first drag event this cell gets when a dragged item crosses into it. If
    ''' e.Effect is still DragDropEffects.None after this and any DragOver handling, Windows Forms
    ''' raises no DragDrop on this cell.
    ''' </summary>
    Private Sub c_09_DragEnter(sender As Object, e As DragEventArgs) Handles c_r09_g39.DragEnter
        ' Cast for the same reason as in the drop handlers: the helper needs the cell typed as a
        ' PictureBox. It throws if the sender is any other kind of control.
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Drop on c_r09_g39. The data is whatever PictureBox the drag's originator placed in the
    ''' DataObject. The target is always this cell, because this Handles clause binds only
    ''' c_r09_g39.
    ''' </summary>
    Private Sub c_09_DragDrop(sender As Object, e As DragEventArgs) Handles c_r09_g39.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        ' Forwarding the event args as well lets the helper read e.X, e.Y and e.KeyState, or
        ' change e.Effect, for this specific drop.
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    ''' <summary>
    ''' Same shared move logic as every other cell in this file. A change to DoBoardMouseMove
    ''' changes pointer handling on all of them at once.
    ''' </summary>
    Private Sub c_09_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r09_g39.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_09_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r09_g39.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    ''' <summary>
    ''' MouseLeave fires when the pointer leaves the cell's bounds without a drag. During a drag the
    ''' matching notification is DragLeave, handled below by a separate helper.
    ''' </summary>
    Private Sub c_09MouseLeave(sender As Object, e As EventArgs) Handles c_r09_g39.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    ''' <summary>
    ''' c_r09_g39 is passed by name instead of being cast from sender. For this handler the two are
    ''' the same object, since only this control raises it.
    ''' </summary>
    Private Sub c_09_DragLeave(sender As Object, e As EventArgs) Handles c_r09_g39.DragLeave
        DoBoardDragLeave(sender, e, (c_r09_g39))
    End Sub
    ''' <summary>
    ''' c_r08_g38 uses the same seven-handler pattern as c_r09_g39. Only the bound control in each
    ''' Handles clause differs, so copying a block for a new cell means changing the control name in
    ''' every clause.
    ''' </summary>
    Private Sub c_08_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r08_g38.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    ''' <summary>
    ''' Lets the helper decide, through e.Effect, whether c_r08_g38 accepts the item now being
    ''' dragged over it.
    ''' </summary>
    Private Sub c_08_DragEnter(sender As Object, e As DragEventArgs) Handles c_r08_g38.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Worked case: a PictureBox dragged from c_r09_g39 and released over c_r08_g38 reaches this
    ''' handler with data holding the dragged box and target holding c_r08_g38, and DoBoardDragDrop
    ''' gets both.
    ''' </summary>
    Private Sub c_08_DragDrop(sender As Object, e As DragEventArgs) Handles c_r08_g38.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_08_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r08_g38.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' The press is forwarded untouched, so which mouse button was used is judged only inside
    ''' DoBoardMouseDown.
    ''' </summary>
    Private Sub c_08_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r08_g38.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_08MouseLeave(sender As Object, e As EventArgs) Handles c_r08_g38.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    ''' <summary>
    ''' Reports a drag leaving c_r08_g38 without a drop. This lets the helper undo anything its
    ''' DragEnter handling set up on this cell.
    ''' </summary>
    Private Sub c_08_DragLeave(sender As Object, e As EventArgs) Handles c_r08_g38.DragLeave
        DoBoardDragLeave(sender, e, (c_r08_g38))
    End Sub


    ''' <summary>
    ''' Handlers for c_r06_g36. The block follows the same order as the ones above (MouseUp,
    ''' DragEnter, DragDrop, MouseMove, MouseDown, MouseLeave, DragLeave), which helps in spotting a
    ''' handler bound to the wrong control.
    ''' </summary>
    Private Sub c_06_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r06_g36.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_06_DragEnter(sender As Object, e As DragEventArgs) Handles c_r06_g36.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' If the drag holds no PictureBox format, data arrives at the helper as Nothing while target
    ''' is still this cell.
    ''' </summary>
    Private Sub c_06_DragDrop(sender As Object, e As DragEventArgs) Handles c_r06_g36.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_06_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r06_g36.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_06_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r06_g36.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_06MouseLeave(sender As Object, e As EventArgs) Handles c_r06_g36.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    ''' <summary>
    ''' The same field appears both in the Handles clause and in the argument; both must be changed
    ''' together if the control is renamed.
    ''' </summary>
    Private Sub c_06_DragLeave(sender As Object, e As EventArgs) Handles c_r06_g36.DragLeave
        DoBoardDragLeave(sender, e, (c_r06_g36))
    End Sub

    ''' <summary>
    ''' Handlers for c_r10_g40, wired like the cells above.
    ''' </summary>
    Private Sub c_10_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r10_g40.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_10_DragEnter(sender As Object, e As DragEventArgs) Handles c_r10_g40.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' A drop onto c_r10_g40 reaches this handler only after the effect reported during the drag
    ''' allowed it.
    ''' </summary>
    Private Sub c_10_DragDrop(sender As Object, e As DragEventArgs) Handles c_r10_g40.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_10_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r10_g40.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_10_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r10_g40.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    ''' <summary>
    ''' Only the pointer leaving the cell is reported here; the helper has no way to tell where it
    ''' went next.
    ''' </summary>
    Private Sub c_10MouseLeave(sender As Object, e As EventArgs) Handles c_r10_g40.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_10_DragLeave(sender As Object, e As EventArgs) Handles c_r10_g40.DragLeave
        DoBoardDragLeave(sender, e, (c_r10_g40))
    End Sub

    ''' <summary>
    ''' Handlers for c_r11_g41, wired like the cells above.
    ''' </summary>
    Private Sub c_11_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r11_g41.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_11_DragEnter(sender As Object, e As DragEventArgs) Handles c_r11_g41.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' The helper receives the source and destination boxes as separate arguments, so it can
    ''' compare them, for example when a box is dropped back onto itself.
    ''' </summary>
    Private Sub c_11_DragDrop(sender As Object, e As DragEventArgs) Handles c_r11_g41.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_11_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r11_g41.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_11_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r11_g41.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    ''' <summary>
    ''' Forwards pointer exit from c_r11_g41 to the shared leave logic.
    ''' </summary>
    Private Sub c_11MouseLeave(sender As Object, e As EventArgs) Handles c_r11_g41.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_11_DragLeave(sender As Object, e As EventArgs) Handles c_r11_g41.DragLeave
        DoBoardDragLeave(sender, e, (c_r11_g41))
    End Sub

    ''' <summary>
    ''' Handlers for c_r07_g37, wired like the cells above.
    ''' </summary>
    Private Sub c_07_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r07_g37.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    ''' <summary>
    ''' Whether c_r07_g37 accepts the dragged item is decided inside DoBoardDragEnter from the event
    ''' args and the typed target.
    ''' </summary>
    Private Sub c_07_DragEnter(sender As Object, e As DragEventArgs) Handles c_r07_g37.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    Private Sub c_07_DragDrop(sender As Object, e As DragEventArgs) Handles c_r07_g37.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_07_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r07_g37.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_07_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r07_g37.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_07MouseLeave(sender As Object, e As EventArgs) Handles c_r07_g37.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    ''' <summary>
    ''' Ends drag feedback for c_r07_g37 when a drag passes off it without dropping.
    ''' </summary>
    Private Sub c_07_DragLeave(sender As Object, e As EventArgs) Handles c_r07_g37.DragLeave
        DoBoardDragLeave(sender, e, (c_r07_g37))
    End Sub

    ''' <summary>
    ''' Handlers for c_r04_g34, wired like the cells above.
    ''' </summary>
    Private Sub c_04_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r04_g34.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_04_DragEnter(sender As Object, e As DragEventArgs) Handles c_r04_g34.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Casting fails only on the sender. A missing PictureBox in the drag data becomes Nothing
    ''' instead of an exception.
    ''' </summary>
    Private Sub c_04_DragDrop(sender As Object, e As DragEventArgs) Handles c_r04_g34.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_04_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r04_g34.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_04_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r04_g34.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_04MouseLeave(sender As Object, e As EventArgs) Handles c_r04_g34.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_04_DragLeave(sender As Object, e As EventArgs) Handles c_r04_g34.DragLeave
        DoBoardDragLeave(sender, e, (c_r04_g34))
    End Sub

    ''' <summary>
    ''' Handlers for c_r12_g42, wired like the cells above.
    ''' </summary>
    Private Sub c_12_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r12_g42.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_12_DragEnter(sender As Object, e As DragEventArgs) Handles c_r12_g42.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Same drop path as the other cells: dragged box and this cell go to DoBoardDragDrop together.
    ''' </summary>
    Private Sub c_12_DragDrop(sender As Object, e As DragEventArgs) Handles c_r12_g42.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_12_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r12_g42.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_12_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r12_g42.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_12MouseLeave(sender As Object, e As EventArgs) Handles c_r12_g42.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_12_DragLeave(sender As Object, e As EventArgs) Handles c_r12_g42.DragLeave
        DoBoardDragLeave(sender, e, (c_r12_g42))
    End Sub

    ''' <summary>
    ''' Handlers for c_r13_g43, wired like the cells above.
    ''' </summary>
    Private Sub c_13_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r13_g43.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_13_DragEnter(sender As Object, e As DragEventArgs) Handles c_r13_g43.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    Private Sub c_13_DragDrop(sender As Object, e As DragEventArgs) Handles c_r13_g43.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_13_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r13_g43.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_13_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r13_g43.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_13MouseLeave(sender As Object, e As EventArgs) Handles c_r13_g43.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    ''' <summary>
    ''' Hands c_r13_g43 to the shared drag-leave logic.
    ''' </summary>
    Private Sub c_13_DragLeave(sender As Object, e As EventArgs) Handles c_r13_g43.DragLeave
        DoBoardDragLeave(sender, e, (c_r13_g43))
    End Sub


    ''' <summary>
    ''' Handlers for c_r05_g35, wired like the cells above.
    ''' </summary>
    Private Sub c_05_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r05_g35.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_05_DragEnter(sender As Object, e As DragEventArgs) Handles c_r05_g35.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Drop on c_r05_g35; no check is made here, so all acceptance rules live in the helper.
    ''' </summary>
    Private Sub c_05_DragDrop(sender As Object, e As DragEventArgs) Handles c_r05_g35.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_05_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r05_g35.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_05_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r05_g35.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_05MouseLeave(sender As Object, e As EventArgs) Handles c_r05_g35.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_05_DragLeave(sender As Object, e As EventArgs) Handles c_r05_g35.DragLeave
        DoBoardDragLeave(sender, e, (c_r05_g35))
    End Sub


    ''' <summary>
    ''' Handlers for c_r02_g32, wired like the cells above.
    ''' </summary>
    Private Sub c_02_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r02_g32.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_02_DragEnter(sender As Object, e As DragEventArgs) Handles c_r02_g32.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Drop on c_r02_g32, forwarded with both typed boxes.
    ''' </summary>
    Private Sub c_02_DragDrop(sender As Object, e As DragEventArgs) Handles c_r02_g32.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_02_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r02_g32.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_02_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r02_g32.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_02MouseLeave(sender As Object, e As EventArgs) Handles c_r02_g32.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_02_DragLeave(sender As Object, e As EventArgs) Handles c_r02_g32.DragLeave
        DoBoardDragLeave(sender, e, (c_r02_g32))
    End Sub


    ''' <summary>
    ''' Handlers for c_r14_g44, wired like the cells above.
    ''' </summary>
    Private Sub c_14_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r14_g44.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_14_DragEnter(sender As Object, e As DragEventArgs) Handles c_r14_g44.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Drop on c_r14_g44, forwarded with both typed boxes.
    ''' </summary>
    Private Sub c_14_DragDrop(sender As Object, e As DragEventArgs) Handles c_r14_g44.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_14_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r14_g44.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_14_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r14_g44.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_14MouseLeave(sender As Object, e As EventArgs) Handles c_r14_g44.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_14_DragLeave(sender As Object, e As EventArgs) Handles c_r14_g44.DragLeave
        DoBoardDragLeave(sender, e, (c_r14_g44))
    End Sub

    ''' <summary>
    ''' Handlers for c_r15_g45, wired like the cells above.
    ''' </summary>
    Private Sub c_15_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r15_g45.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_15_DragEnter(sender As Object, e As DragEventArgs) Handles c_r15_g45.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Drop on c_r15_g45, forwarded with both typed boxes.
    ''' </summary>
    Private Sub c_15_DragDrop(sender As Object, e As DragEventArgs) Handles c_r15_g45.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_15_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r15_g45.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_15_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r15_g45.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_15MouseLeave(sender As Object, e As EventArgs) Handles c_r15_g45.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_15_DragLeave(sender As Object, e As EventArgs) Handles c_r15_g45.DragLeave
        DoBoardDragLeave(sender, e, (c_r15_g45))
    End Sub


    ''' <summary>
    ''' Handlers for c_r03_g33, wired like the cells above.
    ''' </summary>
    Private Sub c_03_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r03_g33.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_03_DragEnter(sender As Object, e As DragEventArgs) Handles c_r03_g33.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Drop on c_r03_g33, forwarded with both typed boxes.
    ''' </summary>
    Private Sub c_03_DragDrop(sender As Object, e As DragEventArgs) Handles c_r03_g33.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_03_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r03_g33.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_03_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r03_g33.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_03MouseLeave(sender As Object, e As EventArgs) Handles c_r03_g33.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_03_DragLeave(sender As Object, e As EventArgs) Handles c_r03_g33.DragLeave
        DoBoardDragLeave(sender, e, (c_r03_g33))
    End Sub

    ''' <summary>
    ''' The handler names start with c_46 while the bound control is c_r46_g16. Only the control
    ''' named in Handles decides which events arrive here.
    ''' </summary>
    Private Sub c_46_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r46_g16.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_46_DragEnter(sender As Object, e As DragEventArgs) Handles c_r46_g16.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Drop on c_r46_g16, forwarded with both typed boxes.
    ''' </summary>
    Private Sub c_46_DragDrop(sender As Object, e As DragEventArgs) Handles c_r46_g16.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_46_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r46_g16.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_46_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r46_g16.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_46MouseLeave(sender As Object, e As EventArgs) Handles c_r46_g16.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_46_DragLeave(sender As Object, e As EventArgs) Handles c_r46_g16.DragLeave
        DoBoardDragLeave(sender, e, (c_r46_g16))
    End Sub

    ''' <summary>
    ''' Handlers for c_r16_g46; the handler prefix and the control name do not line up the same way
    ''' as for c_r46_g16, so the Handles clause is what to check.
    ''' </summary>
    Private Sub c_16_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r16_g46.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    Private Sub c_16_DragEnter(sender As Object, e As DragEventArgs) Handles c_r16_g46.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Drop on c_r16_g46, forwarded with both typed boxes.
    ''' </summary>
    Private Sub c_16_DragDrop(sender As Object, e As DragEventArgs) Handles c_r16_g46.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    Private Sub c_16_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r16_g46.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    Private Sub c_16_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r16_g46.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub
    Private Sub c_16MouseLeave(sender As Object, e As EventArgs) Handles c_r16_g46.MouseLeave
        DoBoardMouseLeave(sender, e)
    End Sub
    Private Sub c_16_DragLeave(sender As Object, e As EventArgs) Handles c_r16_g46.DragLeave
        DoBoardDragLeave(sender, e, (c_r16_g46))
    End Sub

    ''' <summary>
    ''' Handlers for c_r31_g01, using the same shared helpers as the cells above.
    ''' </summary>
    Private Sub c_31_MouseUp(sender As Object, e As MouseEventArgs) Handles c_r31_g01.MouseUp
        DoBoardMouseUp(sender, e)
    End Sub
    ''' <summary>
    ''' Lets DoBoardDragEnter decide whether c_r31_g01 accepts the dragged item.
    ''' </summary>
    Private Sub c_31_DragEnter(sender As Object, e As DragEventArgs) Handles c_r31_g01.DragEnter
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragEnter(sender, e, target)
    End Sub
    ''' <summary>
    ''' Drop on c_r31_g01, forwarded with the dragged box and this cell.
    ''' </summary>
    Private Sub c_31_DragDrop(sender As Object, e As DragEventArgs) Handles c_r31_g01.DragDrop
        Dim data As PictureBox = DirectCast(e.Data.GetData(GetType(PictureBox)), PictureBox)
        Dim target As PictureBox = DirectCast(sender, PictureBox)
        DoBoardDragDrop(sender, e, data, target)
    End Sub
    ''' <summary>
    ''' Move events on c_r31_g01 go to the same helper as every other cell's.
    ''' </summary>
    Private Sub c_31_MouseMove(sender As Object, e As MouseEventArgs) Handles c_r31_g01.MouseMove
        DoBoardMouseMove(sender, e)
    End Sub
    ''' <summary>
    ''' Forwards the press on c_r31_g01 to the shared mouse-down logic.
    ''' </summary>
    Private Sub c_31_MouseDown(sender As Object, e As MouseEventArgs) Handles c_r31_g01.MouseDown
        DoBoardMouseDown(sender, e)
    End Sub


#End Region

End Class
