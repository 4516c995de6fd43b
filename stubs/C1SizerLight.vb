' Stand-in for ComponentOne's C1SizerLight, which no package registry serves, written from the
' designers' calls alone. With auto-resize on, the form's child controls keep their designed
' place and size in proportion to the form's client size when the form is resized.
Imports System.ComponentModel

Namespace C1.Win.C1Sizer
    Public Class C1SizerLight
        Inherits Component
        Implements ISupportInitialize

        Private _form As Control
        Private _designedClientSize As Size
        Private ReadOnly _designedBounds As New Dictionary(Of Control, Rectangle)

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub SetAutoResize(ByVal form As Control, ByVal value As Boolean)
            If value Then
                _form = form
                AddHandler form.HandleCreated, AddressOf TakeDesignedLayout
                AddHandler form.Resize, AddressOf ScaleChildren
            ElseIf form Is _form Then
                RemoveHandler form.HandleCreated, AddressOf TakeDesignedLayout
                RemoveHandler form.Resize, AddressOf ScaleChildren
                _form = Nothing
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ' By the time the form's window is made, its layout is scaled to the screen's font: that
        ' layout is the one to keep in proportion.
        Private Sub TakeDesignedLayout(ByVal sender As Object, ByVal e As EventArgs)
            _designedClientSize = _form.ClientSize
            _designedBounds.Clear()
            For Each child As Control In _form.Controls
                _designedBounds(child) = child.Bounds
            Next
        End Sub

        Private Sub ScaleChildren(ByVal sender As Object, ByVal e As EventArgs)
            If _designedClientSize.Width = 0 OrElse _designedClientSize.Height = 0 Then Return
            Dim x As Double = _form.ClientSize.Width / _designedClientSize.Width
            Dim y As Double = _form.ClientSize.Height / _designedClientSize.Height
            For Each designed As KeyValuePair(Of Control, Rectangle) In _designedBounds
                Dim r As Rectangle = designed.Value
                designed.Key.SetBounds(CInt(r.X * x), CInt(r.Y * y), CInt(r.Width * x), CInt(r.Height * y))
            Next
        End Sub
    End Class
End Namespace
