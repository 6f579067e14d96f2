' Shows a DirectX 2D form held by the shared MYUSER object, activates its drawing engine and loads
' bitmaps into slots 1 to 3, then draws frames until Escape is read. Teardown mirrors setup: slots
' freed, engine deactivated, form deleted.
Option Explicit On 
Option Strict On

Public Module WinMain
    Public MYUSER As New UserDefault.cUserDefault
    Public MyDeviceLoost As Boolean
    Public Sub Main()
        ' End stops the program once the form is gone.
        MyOnEventUser()
        End
    End Sub
    Public Sub MyOnEventUser()
        Dim Taste As Boolean

        MYUSER.ShowDirectX2DForm()

        With MYUSER.MYMK2DDRAW
        .Aktiviere(MYUSER.GetDirectX2DForm, True, False)
        .LeseBild(1, "Icon.BMP", False)
        .LeseBild(2, "Sprite.BMP", False)
        .LeseBild(3, "FotoD.BMP", False)
        End With

        Do
            ' The flag is never reset, so the loop ends once this frame is
            ' drawn.
            If MYUSER.GetKeyAsci() = Keys.Escape Then Taste = True

            With MYUSER.MYMK2DDRAW
            .BeginSynchronisation()
            ' Slot 3 covers the whole playfield from origin 0,0.
            .KopierePlayFieldBild(3, 0, 0, 0, 0, .PlayFieldBreite, .PlayFieldHöhe, False)
            .ShowDualPlayField(320, 200, False)
            .FontText(0, 5, "Hello Engine World", True, True)
            .EndeSynchronisation()
            End With

        Loop Until Taste

        With MYUSER.MYMK2DDRAW
        ' Slots are freed before the engine is deactivated.
        .LöscheBild(1, False)
        .LöscheBild(2, False)        
        .LöscheBild(3, False)
        .DeAktiviere(MYUSER.GetDirectX2DForm, True, False)
        End With

        MYUSER.DeleteDirectX2DForm()

    End Sub
End Module
