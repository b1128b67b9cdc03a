' Stand-in for the Guna.UI2.WinForms library (written from this project's uses of it).
' The enums that the project's files name, with the member names they use.
Namespace Guna.UI2.WinForms.Enums

    Public Enum ButtonMode
        DefaultButton
        RadioButton
    End Enum

    Public Enum ControlBoxType
        CloseBox
        MinimizeBox
        MaximizeBox
    End Enum

    Public Enum DataGridViewPresetThemes
        [Default]
        Cityscapes
        Dark
        DarkCustom
        Midnight
    End Enum

    Public Enum ProgressBarTextMode
        Value
        Percentage
    End Enum

    Public Enum ShadowMode
        Dropped
        Circle
    End Enum

    Public Enum TrackBarStyle
        [Default]
        Metro
    End Enum

End Namespace
