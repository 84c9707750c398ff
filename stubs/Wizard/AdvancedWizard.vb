' Stand-in for the wizard control library (ScbSoftware.Windows.Forms): shows the pages in
' WizardPages one at a time above a row of Back, Next, Cancel and Help buttons, with only the
' members that frmLiveUpdate uses, written from those callers.
Namespace ScbSoftware.Windows.Forms

    Public Class AdvancedWizard
        Inherits UserControl

        Public Event [Next](ByVal sender As Object, ByVal e As WizardEventArgs)
        Public Event PageChanged(ByVal sender As Object, ByVal e As PageChangedEventArgs)
        Public Event Help(ByVal sender As Object, ByVal e As EventArgs)
        Public Event Cancel(ByVal sender As Object, ByVal e As EventArgs)

        Public ReadOnly Property WizardPages As New List(Of WizardPage)

        ' Set by the designer; this stand-in has no Finish button and no key handling.
        Public Property ButtonLayout As ButtonLayoutKind
        Public Property CurrentPageIsFinishPage As Boolean
        Public Property FinishButton As Boolean
        Public Property FinishButtonEnabled As Boolean
        Public Property FinishButtonText As String
        Public Property FlatStyle As System.Windows.Forms.FlatStyle
        Public Property ProcessKeys As Boolean

        Private intCurrent As Integer
        Private pnlButtons As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft}
        Private WithEvents btnBack As New Button With {.Name = "btnBack"}
        Private WithEvents btnNext As New Button With {.Name = "btnNext"}
        Private WithEvents btnCancel As New Button With {.Name = "btnCancel"}
        Private WithEvents btnHelp As New Button With {.Name = "btnHelp", .Visible = False}

        Public Sub New()
            ' Right to left: Back, Next, Cancel, Help read from left to right.
            pnlButtons.Controls.AddRange(New Control() {btnHelp, btnCancel, btnNext, btnBack})
            Controls.Add(pnlButtons)
        End Sub

        Public Property BackButtonText As String
            Get
                Return btnBack.Text
            End Get
            Set(ByVal value As String)
                btnBack.Text = value
            End Set
        End Property

        Public Property NextButtonText As String
            Get
                Return btnNext.Text
            End Get
            Set(ByVal value As String)
                btnNext.Text = value
            End Set
        End Property

        Public Property CancelButtonText As String
            Get
                Return btnCancel.Text
            End Get
            Set(ByVal value As String)
                btnCancel.Text = value
            End Set
        End Property

        Public Property HelpButtonText As String
            Get
                Return btnHelp.Text
            End Get
            Set(ByVal value As String)
                btnHelp.Text = value
            End Set
        End Property

        Public Property HelpButton As Boolean
            Get
                Return btnHelp.Visible
            End Get
            Set(ByVal value As Boolean)
                btnHelp.Visible = value
            End Set
        End Property

        Public Property BackButtonEnabled As Boolean
            Get
                Return btnBack.Enabled
            End Get
            Set(ByVal value As Boolean)
                btnBack.Enabled = value
            End Set
        End Property

        Public Property NextButtonEnabled As Boolean
            Get
                Return btnNext.Enabled
            End Get
            Set(ByVal value As Boolean)
                btnNext.Enabled = value
            End Set
        End Property

        ''' <summary>Shows page index of WizardPages and raises PageChanged.</summary>
        Public Sub GoToPage(ByVal index As Integer)
            intCurrent = index
            ShowCurrentPage()
            RaiseEvent PageChanged(Me, New PageChangedEventArgs With {.TabIndex = index})
        End Sub

        Private Sub ShowCurrentPage()
            For i As Integer = 0 To WizardPages.Count - 1
                WizardPages(i).Visible = (i = intCurrent)
            Next
        End Sub

        Protected Overrides Sub OnCreateControl()
            ' The designer adds the pages after the constructor.
            ShowCurrentPage()
            MyBase.OnCreateControl()
        End Sub

        Protected Overrides Sub OnControlAdded(ByVal e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            ' Last in the z-order is docked first, so the pages fill what is left above the buttons.
            pnlButtons.SendToBack()
        End Sub

        Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
            Dim args As New WizardEventArgs With {.CurrentTabIndex = intCurrent}
            RaiseEvent [Next](Me, args)
            If args.AllowPageChange AndAlso intCurrent < WizardPages.Count - 1 Then GoToPage(intCurrent + 1)
        End Sub

        Private Sub btnBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBack.Click
            If intCurrent > 0 Then GoToPage(intCurrent - 1)
        End Sub

        Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
            RaiseEvent Cancel(Me, e)
        End Sub

        Private Sub btnHelp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnHelp.Click
            RaiseEvent Help(Me, e)
        End Sub
    End Class
End Namespace
