' Stand-in for the wizard control library (ScbSoftware.Windows.Forms): a page of AdvancedWizard,
' and the event arguments and enum that frmLiveUpdate uses, written from those callers.
Namespace ScbSoftware.Windows.Forms

    Public Class WizardPage
        Inherits Panel

        ' Header settings the designer sets; no page here has Header True, so none is drawn.
        Public Property Header As Boolean
        Public Property HeaderBackgroundColor As Color
        Public Property HeaderFont As Font
        Public Property HeaderImage As Image
        Public Property HeaderImageVisible As Boolean
        Public Property HeaderTitle As String
        Public Property SubTitle As String
        Public Property SubTitleFont As Font
        Public Property PreviousPage As Integer
    End Class

    Public Class WizardEventArgs
        Inherits EventArgs

        ' The current page's index in WizardPages.
        Public Property CurrentTabIndex As Integer
        ' Left True, the wizard goes on to the next page.
        Public Property AllowPageChange As Boolean = True
    End Class

    Public Class PageChangedEventArgs
        Inherits EventArgs

        ' The new page's index in WizardPages.
        Public Property TabIndex As Integer
    End Class

    Public Enum ButtonLayoutKind
        [Default]
    End Enum
End Namespace
