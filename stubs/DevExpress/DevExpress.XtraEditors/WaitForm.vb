' Stand-in for DevExpress (XtraEditors library): DevExpress.XtraWaitForm.ProgressPanel, a moving bar with a caption and a description.
Imports DevExpress.Utils

Namespace DevExpress.XtraWaitForm

    Public Class ProgressPanel
        Inherits Panel
        Private ReadOnly bar As New ProgressBar With {.Style = ProgressBarStyle.Marquee, .Dock = DockStyle.Left, .Width = 40}
        Private ReadOnly captionLabel As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Text = "Please Wait"}
        Private ReadOnly descriptionLabel As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Text = "Loading ..."}

        Public Sub New()
            Controls.Add(descriptionLabel)
            Controls.Add(captionLabel)
            Controls.Add(bar)
            AddHandler AppearanceCaption.Changed, Sub(s, e) AppearanceCaption.ApplyTo(captionLabel)
            AddHandler AppearanceDescription.Changed, Sub(s, e) AppearanceDescription.ApplyTo(descriptionLabel)
            AddHandler Appearance.Changed, Sub(s, e) Appearance.ApplyTo(Me)
        End Sub

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property AppearanceDescription As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New LookAndFeel.UserLookAndFeel
        Public Property AutoHeight As Boolean
        Public Property AutoWidth As Boolean

        Public Property Caption As String
            Get
                Return captionLabel.Text
            End Get
            Set(value As String)
                captionLabel.Text = value
            End Set
        End Property

        Public Property Description As String
            Get
                Return descriptionLabel.Text
            End Get
            Set(value As String)
                descriptionLabel.Text = value
            End Set
        End Property

        Public Property ShowCaption As Boolean
            Get
                Return captionLabel.Visible
            End Get
            Set(value As Boolean)
                captionLabel.Visible = value
            End Set
        End Property

        Public Property ShowDescription As Boolean
            Get
                Return descriptionLabel.Visible
            End Get
            Set(value As Boolean)
                descriptionLabel.Visible = value
            End Set
        End Property
    End Class

End Namespace
