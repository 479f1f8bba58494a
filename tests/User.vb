Imports System.IO
Imports System.Reflection

''' <summary>
''' Plays the user at the modal boxes that Form1 opens: a timer answers each box in turn, typing
''' the next file name into a file dialog and pressing its accept button, or pressing Answer on a
''' message box and keeping its text.
''' </summary>
Friend Class User
    Implements IDisposable

    Private ReadOnly clock As New Timer With {.Interval = 50}
    Private ReadOnly files As Queue(Of String)
    ReadOnly Property Messages As New List(Of String)
    Property Answer As DialogResult = DialogResult.OK

    Sub New(ParamArray files() As String)
        Me.files = New Queue(Of String)(files)
        AddHandler clock.Tick, AddressOf Respond
        clock.Start()
    End Sub

    Private Sub Respond(sender As Object, e As EventArgs)
        For Each box As Form In Application.OpenForms
            If Not box.Modal Then Continue For
            Dim text = box.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
            If text IsNot Nothing Then
                Messages.Add(text.GetValue(box))
                box.DialogResult = Answer
            Else
                Controls(box).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = files.Dequeue()
                CType(box.AcceptButton, Button).PerformClick()
            End If
            Exit For
        Next
    End Sub

    Private Shared Function Controls(parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(Controls(c)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        clock.Dispose()
    End Sub

    ''' <summary>Saves a picture of the given size, painted by paint, as a PNG file in a new folder.</summary>
    Shared Function Picture(width As Integer, height As Integer, paint As Func(Of Integer, Integer, Color)) As String
        Dim image As New Bitmap(width, height)
        For x = 0 To width - 1
            For y = 0 To height - 1
                image.SetPixel(x, y, paint(x, y))
            Next
        Next
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim file = Path.Combine(folder, "picture.png")
        image.Save(file, Imaging.ImageFormat.Png)
        Return file
    End Function

    ''' <summary>Raises a mouse event (OnMouseDown, OnMouseMove, OnMouseUp) on a control.</summary>
    Shared Sub Mouse(target As Control, name As String, x As Integer, y As Integer)
        GetType(Control).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic).
            Invoke(target, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
    End Sub

    Shared Function Field(form As Form1, name As String) As Object
        Return GetType(Form1).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(form)
    End Function
End Class
