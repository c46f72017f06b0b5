' Stands in for the VB6 support library the form was migrated onto: the base of its forms.
Namespace VBLibrary

    Public Class VB6Form
        Inherits Form

        Private miBorderStyle As VBRUN.FormBorderStyleConstants

        ' True while the designer's InitializeComponent runs.
        Protected Property ObjectIsInitializing As Boolean

        ' VB6's Unload: raised when the form closes; a Cancel other than 0 keeps it open.
        Public Event Unload(ByRef Cancel As Short)

        ' Builds the form: each form overrides it and calls it from New.
        Protected Overridable Sub InitializeComponents()
        End Sub

        Public Property BorderStyle As VBRUN.FormBorderStyleConstants
            Get
                Return miBorderStyle
            End Get
            Set(value As VBRUN.FormBorderStyleConstants)
                miBorderStyle = value
                If value = VBRUN.FormBorderStyleConstants.vbFixedSingle Then FormBorderStyle = FormBorderStyle.FixedSingle
            End Set
        End Property

        Public Property MaxButton As Boolean
            Get
                Return MaximizeBox
            End Get
            Set(value As Boolean)
                MaximizeBox = value
            End Set
        End Property

        Public Property MinButton As Boolean
            Get
                Return MinimizeBox
            End Get
            Set(value As Boolean)
                MinimizeBox = value
            End Set
        End Property

        Protected Overrides Sub OnFormClosing(e As FormClosingEventArgs)
            Dim Cancel As Short = 0
            RaiseEvent Unload(Cancel)
            e.Cancel = Cancel <> 0
            MyBase.OnFormClosing(e)
        End Sub

    End Class

End Namespace
