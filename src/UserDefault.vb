Namespace UserDefault
    Public Class cUserDefault
        Public MYMK2DDRAW As New cMK2DDRAW
        Private MyForm As Form, MyKey As Integer
        Public Sub ShowDirectX2DForm()
            MyForm = New Form With {.Text = "DirectX2D"}
            ' Only the latest press is kept, so an earlier key that has not been read is
            ' overwritten.
            AddHandler MyForm.KeyDown, Sub(s, e) MyKey = e.KeyValue
            MyForm.Show()
        End Sub
        Public Function GetDirectX2DForm() As Form
            Return MyForm
        End Function
        ''' <summary>
        ''' Returns the last key code once, then 0 until another key is pressed. DoEvents lets the
        ''' KeyDown handler run first.
        ''' </summary>
        Public Function GetKeyAsci() As Integer
            Application.DoEvents()
            GetKeyAsci = MyKey
            MyKey = 0
        End Function
        Public Sub DeleteDirectX2DForm()
            ' Expects ShowDirectX2DForm to have run first.
            MyForm.Dispose()
        End Sub
    End Class
End Namespace
