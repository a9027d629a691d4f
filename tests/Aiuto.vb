Imports System.Reflection

' One window at a time: the tests share My.Settings and the forms' thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Aiuto

    ''' <summary>FrmMain as the start shows it, on the settings last saved (none in a test run).</summary>
    Function ApriFrmMain() As FrmMain
        My.Settings.Reload()
        Dim frm As New FrmMain
        frm.Show()
        Application.DoEvents()
        Return frm
    End Function

    ''' <summary>Raises a control's protected event method, as a user's click or key would.</summary>
    Sub Genera(ctl As Object, metodo As String, e As EventArgs)
        ctl.GetType.GetMethod(metodo, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(ctl, {e})
    End Sub

    Sub Premi(ctl As Control, tasto As Keys)
        Genera(ctl, "OnKeyDown", New KeyEventArgs(tasto))
    End Sub

    ''' <summary>Whether anything dark (text) is drawn in a part of a control.</summary>
    Function HaTesto(ctl As Control, parte As Rectangle) As Boolean
        Using bmp As New Bitmap(ctl.Width, ctl.Height)
            ctl.DrawToBitmap(bmp, New Rectangle(Point.Empty, ctl.Size))
            Return (From y In Enumerable.Range(parte.Top, parte.Height)
                    From x In Enumerable.Range(parte.Left, parte.Width)
                    Where bmp.GetPixel(x, y).G < 200).Any
        End Using
    End Function

    ''' <summary>The rows in full sight of a grid in which no text is drawn.</summary>
    Function RigheSenzaTesto(griglia As DataGridView) As List(Of Integer)
        griglia.ClearSelection()
        Dim vuote As New List(Of Integer)
        For inR As Integer = 0 To griglia.RowCount - 1
            Dim rett As Rectangle = griglia.GetRowDisplayRectangle(inR, True)
            If rett.Height = 0 OrElse rett.Top < 0 OrElse rett.Bottom > griglia.Height Then Continue For
            ' Inside the row's grid lines.
            If Not HaTesto(griglia, New Rectangle(2, rett.Top + 1, Math.Min(rett.Width, griglia.Columns(0).Width) - 4, rett.Height - 2)) Then vuote.Add(inR)
        Next
        Return vuote
    End Function

End Module

''' <summary>
''' Answers the modal windows (MsgBox, InputBox, ColorDialog) that a handler opens, from a WinForms
''' timer that ticks inside their loop, and keeps their titles. Each answer is a DialogResult, a
''' String typed into the window and confirmed, or a Sub run before confirming; a window
''' beyond the answers gets OK.
''' </summary>
Friend Class Risposte
    Implements IDisposable

    Public ReadOnly Titoli As New List(Of String)
    Private ReadOnly daDare As Queue(Of Object)
    Private WithEvents Orologio As New Timer With {.Interval = 20, .Enabled = True}

    Public Sub New(ParamArray risposte() As Object)
        daDare = New Queue(Of Object)(risposte)
    End Sub

    Private Sub Orologio_Tick(sender As Object, e As EventArgs) Handles Orologio.Tick
        For Each finestra As Form In Application.OpenForms.Cast(Of Form).ToList
            If Not finestra.Modal Then Continue For
            Titoli.Add(finestra.Text)
            Dim risposta As Object = If(daDare.Count > 0, daDare.Dequeue, DialogResult.OK)
            If TypeOf risposta Is String Then
                finestra.Controls.OfType(Of TextBox).First.Text = risposta
                risposta = DialogResult.OK
            ElseIf TypeOf risposta Is [Delegate] Then
                DirectCast(risposta, [Delegate]).DynamicInvoke()
                risposta = DialogResult.OK
            End If
            finestra.DialogResult = risposta
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Orologio.Dispose()
    End Sub

End Class
