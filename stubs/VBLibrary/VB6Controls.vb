' Stands in for the VB6 support library the form was migrated onto: its controls, each built on the
' Windows Forms control it stands for.
Namespace VBLibrary

    Public Class VB6PictureBox
        Inherits PictureBox

        Public Shadows Property BorderStyle As VB6BorderStyleConstants
            Get
                Return CType(MyBase.BorderStyle, VB6BorderStyleConstants)
            End Get
            Set(value As VB6BorderStyleConstants)
                MyBase.BorderStyle = CType(value, System.Windows.Forms.BorderStyle)
            End Set
        End Property

    End Class

    Public Class VB6Label
        Inherits Label

        Private miBackStyle As VB6BackStyleConstants
        Private miAppearance As VB6AppearanceConstants

        Public Property Caption As String
            Get
                Return Text
            End Get
            Set(value As String)
                Text = value
            End Set
        End Property

        Public Property BackStyle As VB6BackStyleConstants
            Get
                Return miBackStyle
            End Get
            Set(value As VB6BackStyleConstants)
                miBackStyle = value
                If value = VB6BackStyleConstants.vbTransparent Then BackColor = Color.Transparent
            End Set
        End Property

        Public Shadows Property BorderStyle As VB6BorderStyleConstants
            Get
                Return CType(MyBase.BorderStyle, VB6BorderStyleConstants)
            End Get
            Set(value As VB6BorderStyleConstants)
                MyBase.BorderStyle = CType(value, System.Windows.Forms.BorderStyle)
            End Set
        End Property

        Public Property Appearance As VB6AppearanceConstants
            Get
                Return miAppearance
            End Get
            Set(value As VB6AppearanceConstants)
                miAppearance = value
                If value = VB6AppearanceConstants.vbFlat Then FlatStyle = FlatStyle.Flat
            End Set
        End Property

    End Class

    Public Class VB6CommandButton
        Inherits Button

        ' As in VB6, the Click code runs before the form takes the button's DialogResult: Mono's
        ' Button hands it to a modal form first, and the form closes before the Click code runs.
        Protected Overrides Sub OnClick(e As EventArgs)
            Dim iResultado As DialogResult = DialogResult
            DialogResult = DialogResult.None
            MyBase.OnClick(e)
            DialogResult = iResultado
            If iResultado <> DialogResult.None AndAlso FindForm() IsNot Nothing Then FindForm().DialogResult = iResultado
        End Sub

    End Class

    Public Class VB6TextBox
        Inherits TextBox

        ' VB6's Change: raised whenever the text changes, typed or set.
        Public Event Change()

        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            RaiseEvent Change()
        End Sub

    End Class

    Public Class VB6MaskEdBox
        Inherits MaskedTextBox

        Private miClipMode As MSMask.ClipModeConstants

        ' The format the text is read in, as "dd/mm/yyyy".
        Public Property Format As String

        ' What a cut or copy takes: with mskExcludeLiterals, the digits alone.
        Public Property ClipMode As MSMask.ClipModeConstants
            Get
                Return miClipMode
            End Get
            Set(value As MSMask.ClipModeConstants)
                miClipMode = value
                If value = MSMask.ClipModeConstants.mskExcludeLiterals Then CutCopyMaskFormat = MaskFormat.ExcludePromptAndLiterals
            End Set
        End Property

        ' The text as shown, literals and prompts included: "15/04/2020", or "15/04/2___" while
        ' half typed.
        Public ReadOnly Property FormattedText As String
            Get
                Return MaskedTextProvider.ToString(True, True)
            End Get
        End Property

    End Class

End Namespace
