' Stand-in for the InputSimulator library, which NuGet does not serve here. The keyboard of
' another program is a device that is not here, so each key event is written as one line on
' standard output, such as "KeyDown LMENU".

Namespace WindowsInput

    Public Class InputSimulator
        Public ReadOnly Property Keyboard As New KeyboardSimulator()
    End Class

    Public Class KeyboardSimulator
        Public Sub KeyDown(key As Native.VirtualKeyCode)
            Console.WriteLine("KeyDown " & key.ToString())
        End Sub

        Public Sub KeyUp(key As Native.VirtualKeyCode)
            Console.WriteLine("KeyUp " & key.ToString())
        End Sub

        Public Sub KeyPress(key As Native.VirtualKeyCode)
            Console.WriteLine("KeyPress " & key.ToString())
        End Sub
    End Class

End Namespace

Namespace WindowsInput.Native

    Public Enum VirtualKeyCode
        VK_S = &H53
        RCONTROL = &HA3
        LMENU = &HA4
    End Enum

End Namespace
