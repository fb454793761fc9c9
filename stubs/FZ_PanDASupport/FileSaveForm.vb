' Stand-in for the controller SDK's FZ_PanDASupport.FileSaveForm: the answers of a file-save confirmation (only its enum is used).
Partial Public Class FileSaveForm

    ''' <summary>Yes, No and Cancel have the numbers of the DialogResult they stand for; Suspend stops a series of saves.</summary>
    Public Enum CONFIRM_RETURN
        CANCEL = System.Windows.Forms.DialogResult.Cancel
        Suspend = System.Windows.Forms.DialogResult.Abort
        Yes = System.Windows.Forms.DialogResult.Yes
        No = System.Windows.Forms.DialogResult.No
    End Enum

End Class
