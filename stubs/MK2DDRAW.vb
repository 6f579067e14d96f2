' Plain stand-in for the DirectX 2D engine, a renderer that doesn't run here.
Public Class cMK2DDRAW
    Public PlayFieldBreite, PlayFieldHöhe As Integer
    Private MyForm As Form, MyGraphics As Graphics
    Private Bilder As New Dictionary(Of Integer, Image)
    Public Sub Aktiviere(f As Form, a As Boolean, b As Boolean)
        MyForm = f
        PlayFieldBreite = f.ClientSize.Width
        PlayFieldHöhe = f.ClientSize.Height
    End Sub
    Public Sub DeAktiviere(f As Form, a As Boolean, b As Boolean)
        MyForm = Nothing
    End Sub
    Public Sub LeseBild(slot%, file$, a As Boolean)
        Bilder(slot) = Image.FromFile(file)
    End Sub
    Public Sub LöscheBild(slot%, a As Boolean)
        Bilder(slot).Dispose()
        Bilder.Remove(slot)
    End Sub
    Public Sub BeginSynchronisation()
        MyGraphics = MyForm.CreateGraphics()
    End Sub
    Public Sub EndeSynchronisation()
        MyGraphics.Dispose()
    End Sub
    Public Sub KopierePlayFieldBild(slot%, x%, y%, sx%, sy%, w%, h%, a As Boolean)
        MyGraphics.DrawImage(Bilder(slot), x, y, New Rectangle(sx, sy, w, h), GraphicsUnit.Pixel)
    End Sub
    Public Sub ShowDualPlayField(w%, h%, a As Boolean)
        MyForm.ClientSize = New Size(w, h)
    End Sub
    Public Sub FontText(x%, y%, text$, a As Boolean, b As Boolean)
        MyGraphics.DrawString(text, MyForm.Font, Brushes.White, x, y)
    End Sub
End Class
