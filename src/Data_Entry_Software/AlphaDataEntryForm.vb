Option Explicit On
Option Strict On

Namespace Data_Entry_Software
    Partial Public Class AlphaDataEntryForm

        <System.Diagnostics.DebuggerNonUserCode()>
        Public Sub New()
            ' The base Form must be constructed before InitializeComponent sets its properties.
            MyBase.New()

            'This call is required by the Windows Form Designer.
            InitializeComponent()

            'Add any initialization after the InitializeComponent() call.

        End Sub

    End Class
End Namespace
