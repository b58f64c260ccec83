Namespace Customizer
Public Class Objects

    Public Shared Function DateBoxMaskSetting(Optional ByVal DateBox As DevExpress.XtraEditors.TextEdit = Nothing) As DevExpress.XtraEditors.Mask.MaskProperties
        DateBoxMaskSetting = New DevExpress.XtraEditors.Mask.MaskProperties
        With DateBoxMaskSetting
            ' The first digit class [0-57-9] rejects years 60 to 69, so 65/01/01 fails while
            ' 99/12/31 passes, and day 31 is accepted for any month.
            .MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            ' Years 70 to 99 are 1370 to 1399 and 00 to 59 are 1400 to 1459, as MYDate.CCDate reads
            ' them.
            .EditMask = "([0-57-9][0-9])/(0[1-9]|1[012])/(0[1-9]|[12][0-9]|[3][01])"
        End With
        ' The returned MaskProperties is a new object either way; when a TextEdit is given, only
        ' its mask type and edit mask are copied onto it, and it is set to show the mask as its
        ' display format without placeholders.
        If DateBox IsNot Nothing Then
            DateBox.Properties.Mask.EditMask = DateBoxMaskSetting.EditMask
            DateBox.Properties.Mask.MaskType = DateBoxMaskSetting.MaskType
            DateBox.Properties.Mask.UseMaskAsDisplayFormat = True
            DateBox.Properties.Mask.ShowPlaceHolders = False
        End If
    End Function
End Class
End Namespace
