' Stands in for the VB6 support library the form was migrated onto: the constants the form uses,
' with VB6's values.
Namespace VBLibrary

    ' VB6's values are those of Windows Forms' BorderStyle.
    Public Enum VB6BorderStyleConstants
        vbFixedSingle = 1
    End Enum

    Public Enum VB6BackStyleConstants
        vbTransparent = 0
    End Enum

    Public Enum VB6AppearanceConstants
        vbFlat = 0
    End Enum

    Namespace MSMask
        Public Enum ClipModeConstants
            mskExcludeLiterals = 1
        End Enum
    End Namespace

    Namespace VBRUN
        Public Enum FormBorderStyleConstants
            vbFixedSingle = 1
        End Enum
    End Namespace

End Namespace
