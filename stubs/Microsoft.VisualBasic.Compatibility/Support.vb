' Stand-in for the VB6 compatibility library (Microsoft.VisualBasic.Compatibility), which is not
' to be had here. It holds only the members that CysaNo calls, each doing the real work.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Module Support

        Private Const TWIPS_PER_INCH As Double = 1440

        Public Function GetItemString(ByVal ListBox As ListBox, ByVal Index As Integer) As String
            Return ListBox.GetItemText(ListBox.Items(Index))
        End Function

        Public Function TwipsPerPixelX() As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return CSng(TWIPS_PER_INCH / g.DpiX)
            End Using
        End Function

        Private Function TwipsPerPixelY() As Single
            Using g As Graphics = Graphics.FromHwnd(IntPtr.Zero)
                Return CSng(TWIPS_PER_INCH / g.DpiY)
            End Using
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X / TwipsPerPixelX()
        End Function

        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y / TwipsPerPixelY()
        End Function

        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * TwipsPerPixelX()
        End Function

        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * TwipsPerPixelY()
        End Function

    End Module

    ''' <summary>
    ''' The designer makes it with the form's container and calls BeginInit and EndInit; nothing
    ''' else is asked of it.
    ''' </summary>
    Public Class MenuItemArray
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal Container As IContainer)
            Container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

End Namespace
