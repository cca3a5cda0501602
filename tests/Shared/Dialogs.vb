Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' Answers the modal windows that a click opens, as a person at the screen would: each message box
''' takes the next DialogResult queued, each file dialog the next file name (or DialogResult.Cancel),
''' and any other window the next Sub(dialog As Form), which works its controls.
''' What every message box said is kept in Shown. With nothing queued a message box gets OK and a
''' file dialog Cancel.
''' </summary>
Public NotInheritable Class Dialogs
    Implements IDisposable

    Public ReadOnly Shown As New List(Of String)
    ReadOnly answers As New Queue(Of Object)
    Private pending As Boolean
    WithEvents Ticker As New Timer With {.Interval = 50, .Enabled = True}

    Public Sub New(ParamArray answers() As Object)
        For Each answer In answers
            Me.answers.Enqueue(answer)
        Next
    End Sub

    Private Sub Ticker_Tick(sender As Object, e As EventArgs) Handles Ticker.Tick
        Dim open = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal AndAlso f.Visible).ToList()
        If open.Count = 0 OrElse pending Then Return
        Dim dialog = open.Last()
        Dim answer As Object = If(answers.Count > 0, answers.Dequeue(), Nothing)
        ' Answered from the message loop, not from this tick: an answer may open another modal
        ' window, whose loop must see this timer tick again.
        pending = True
        dialog.BeginInvoke(New Action(Sub() Respond(dialog, answer)))
    End Sub

    Private Sub Respond(dialog As Form, answer As Object)
        pending = False
        Dim text = dialog.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If text IsNot Nothing Then
            Shown.Add(CStr(text.GetValue(dialog)))
            dialog.DialogResult = If(answer Is Nothing, DialogResult.OK, CType(answer, DialogResult))
        ElseIf TypeOf answer Is [Delegate] Then
            CType(answer, [Delegate]).DynamicInvoke(dialog)
        ElseIf TypeOf answer Is String Then
            Dim all = Descendants(dialog).ToList()
            all.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = CStr(answer)
            all.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Open" OrElse b.Text.Replace("&", "") = "Save").PerformClick()
        Else
            dialog.DialogResult = DialogResult.Cancel
        End If
    End Sub

    Private Shared Iterator Function Descendants(parent As Control) As IEnumerable(Of Control)
        For Each child As Control In parent.Controls
            Yield child
            For Each inner In Descendants(child)
                Yield inner
            Next
        Next
    End Function

    ''' <summary>Lets the window's timers, events and repaints run for the time given.</summary>
    Public Shared Sub Pump(milliseconds As Integer)
        Dim until = DateTime.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Dispose()
    End Sub
End Class

Public Module Pixels
    ''' <summary>How many pixels of a control, as it paints itself, have the color given.</summary>
    Public Function Count(control As Control, color As Drawing.Color) As Integer
        Using picture As New Drawing.Bitmap(control.Width, control.Height)
            control.DrawToBitmap(picture, New Drawing.Rectangle(0, 0, control.Width, control.Height))
            For x = 0 To picture.Width - 1
                For y = 0 To picture.Height - 1
                    If picture.GetPixel(x, y).ToArgb() = color.ToArgb() Then Count += 1
                Next
            Next
        End Using
    End Function
End Module
