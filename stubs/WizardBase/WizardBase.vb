' Stands in for the WizardBase wizard control: steps shown one at a time above Back/Next buttons,
' with a finish button on the last step.
Namespace Global.WizardBase
    Public Class WizardStep
        Inherits Panel
        ''' <summary>
        ''' The stub only stores these values and draws no header or image, while the WizardBase
        ''' control shows each step's title and subtitle above its content.
        ''' </summary>
        Public Property BindingImage As Image
        Public Property Title As String
        Public Property Subtitle As String
        Public Property TitleFont As Font
        Public Property SubtitleFont As Font
    End Class

    Public Class StartStep
        Inherits WizardStep
        Public Property Icon As Image
    End Class

    Public Class IntermediateStep
        Inherits WizardStep
    End Class

    Public Class FinishStep
        Inherits WizardStep
    End Class

    Public Class WizardStepCollection
        Inherits ObjectModel.Collection(Of WizardStep)
        Private ReadOnly owner As WizardControl

        Friend Sub New(owner As WizardControl)
            Me.owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As WizardStep)
            MyBase.InsertItem(index, item)
            item.Dock = DockStyle.Fill
            owner.host.Controls.Add(item)
            owner.UpdateView()
        End Sub
    End Class

    Public Class WizardControl
        Inherits UserControl
        Public Event CurrentStepIndexChanged As EventHandler
        Public Event FinishButtonClick As EventHandler
        Public ReadOnly Property WizardSteps As WizardStepCollection
        Friend ReadOnly host As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 32, .FlowDirection = FlowDirection.RightToLeft}
        ''' <summary>
        ''' In this stub Cancel and Help have no click handlers, so clicking them does nothing. Only
        ''' Finish raises an event here, while the WizardBase control also raises click events for
        ''' its Back, Next, Cancel and Help buttons.
        ''' </summary>
        Private ReadOnly cancelBtn As New Button With {.Text = "Cancel"}
        Private ReadOnly finishBtn As New Button With {.Text = "Finish"}
        Private ReadOnly nextBtn As New Button With {.Text = "Next >"}
        Private ReadOnly backBtn As New Button With {.Text = "< Back"}
        Private ReadOnly helpBtn As New Button With {.Text = "Help"}
        Private index As Integer
        Private backOn As Boolean = True, backShown As Boolean = True, nextOn As Boolean = True, nextShown As Boolean = True
        Private cancelOn As Boolean = True, cancelShown As Boolean = True, helpOn As Boolean = True, helpShown As Boolean = True

        Public Sub New()
            WizardSteps = New WizardStepCollection(Me)
            bar.Controls.AddRange({cancelBtn, finishBtn, nextBtn, backBtn, helpBtn})
            Controls.Add(host)
            Controls.Add(bar)
            AddHandler nextBtn.Click, Sub() CurrentStepIndex = index + 1
            AddHandler backBtn.Click, Sub() CurrentStepIndex = index - 1
            AddHandler finishBtn.Click, Sub() RaiseEvent FinishButtonClick(Me, EventArgs.Empty)
            UpdateView()
        End Sub

        Public Property CurrentStepIndex As Integer
            Get
                Return index
            End Get
            Set(value As Integer)
                If value = index Then Return
                index = value
                UpdateView()
                RaiseEvent CurrentStepIndexChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property FinishButtonText As String
            Get
                Return finishBtn.Text
            End Get
            Set(value As String)
                finishBtn.Text = value
            End Set
        End Property

        Public Property BackButtonEnabled As Boolean
            Get
                Return backOn
            End Get
            Set(value As Boolean)
                backOn = value
                UpdateView()
            End Set
        End Property

        Public Property BackButtonVisible As Boolean
            Get
                Return backShown
            End Get
            Set(value As Boolean)
                backShown = value
                UpdateView()
            End Set
        End Property

        Public Property NextButtonEnabled As Boolean
            Get
                Return nextOn
            End Get
            Set(value As Boolean)
                nextOn = value
                UpdateView()
            End Set
        End Property

        Public Property NextButtonVisible As Boolean
            Get
                Return nextShown
            End Get
            Set(value As Boolean)
                nextShown = value
                UpdateView()
            End Set
        End Property

        Public Property CancelButtonEnabled As Boolean
            Get
                Return cancelOn
            End Get
            Set(value As Boolean)
                cancelOn = value
                UpdateView()
            End Set
        End Property

        Public Property CancelButtonVisible As Boolean
            Get
                Return cancelShown
            End Get
            Set(value As Boolean)
                cancelShown = value
                UpdateView()
            End Set
        End Property

        Public Property HelpButtonEnabled As Boolean
            Get
                Return helpOn
            End Get
            Set(value As Boolean)
                helpOn = value
                UpdateView()
            End Set
        End Property

        Public Property HelpButtonVisible As Boolean
            Get
                Return helpShown
            End Get
            Set(value As Boolean)
                helpShown = value
                UpdateView()
            End Set
        End Property

        ' Shows only the current step; on the last step the finish button takes Next's place.
        Friend Sub UpdateView()
            For i As Integer = 0 To WizardSteps.Count - 1
                WizardSteps(i).Visible = (i = index)
            Next
            Dim last As Boolean = index >= WizardSteps.Count - 1
            backBtn.Visible = backShown
            backBtn.Enabled = backOn And index > 0
            nextBtn.Visible = nextShown And Not last
            nextBtn.Enabled = nextOn
            finishBtn.Visible = last
            cancelBtn.Visible = cancelShown
            cancelBtn.Enabled = cancelOn
            helpBtn.Visible = helpShown
            helpBtn.Enabled = helpOn
        End Sub
    End Class
End Namespace
