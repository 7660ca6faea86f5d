' Stand-in for DevExpress WinForms: skins (plain colours per skin name), look and feel, skin gallery, splash screen.
' Written from what the transcoder's forms use.

Namespace DevExpress.Skins

    Public Class SkinManager
        ''' <summary>The skins there are: a name and the plain colour a form takes in it.</summary>
        Friend Shared ReadOnly Skins As New Dictionary(Of String, Color) From {
            {"Office 2013", Color.WhiteSmoke}, {"Blue", Color.LightSteelBlue}, {"Dark", Color.DimGray}}
        Friend Shared FormSkinsEnabled As Boolean

        Public Shared Sub EnableFormSkins()
            FormSkinsEnabled = True
        End Sub
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public Class BonusSkins
        ''' <summary>Adds the extra skins to the ones there are.</summary>
        Public Shared Sub Register()
            DevExpress.Skins.SkinManager.Skins("Green") = Color.DarkSeaGreen
            DevExpress.Skins.SkinManager.Skins("Sand") = Color.Wheat
            DevExpress.Skins.SkinManager.Skins("Rose") = Color.MistyRose
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Event StyleChanged As EventHandler
        Private mSkin As String = "Office 2013"

        Public Property SkinName As String
            Get
                Return mSkin
            End Get
            Set(value As String)
                mSkin = value
                RaiseEvent StyleChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>Gives the control the colours of the current skin (an unknown name gives the system colours).</summary>
        Friend Sub Apply(c As Control)
            Dim col As Color
            If Not DevExpress.Skins.SkinManager.Skins.TryGetValue(mSkin, col) Then col = SystemColors.Control
            c.BackColor = col
            c.ForeColor = If(col.GetBrightness() < 0.5, Color.White, SystemColors.ControlText)
            ApplyPages(c)
        End Sub

        ''' <summary>Tab pages don't take their colours from the form, so they are given them.</summary>
        Private Sub ApplyPages(c As Control)
            For Each ch As Control In c.Controls
                If TypeOf ch Is TabPage Then Apply(ch) Else ApplyPages(ch)
            Next
        End Sub

        ''' <summary>The form follows the skin from now until it is disposed.</summary>
        Friend Sub Attach(f As Form)
            Dim h As EventHandler = Sub() Apply(f)
            h(f, EventArgs.Empty)
            AddHandler f.Load, h
            AddHandler StyleChanged, h
            AddHandler f.Disposed, Sub() RemoveHandler StyleChanged, h
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraBars.Helpers

    Public Class SkinHelper
        ''' <summary>Fills the gallery with the skins (a colour swatch each); a click switches to that skin.</summary>
        Public Shared Sub InitSkinGallery(item As RibbonGalleryBarItem, useDefaultCustomization As Boolean)
            Dim gal = item.Gallery
            If gal.Groups.Count = 0 Then gal.Groups.Add(New Ribbon.GalleryItemGroup With {.Caption = "Skins"})
            For Each s In DevExpress.Skins.SkinManager.Skins
                Dim swatch As New Bitmap(24, 24)
                Using g = Graphics.FromImage(swatch)
                    g.Clear(s.Value)
                End Using
                gal.Groups(0).Items.Add(New Ribbon.GalleryItem With {.Caption = s.Key, .Image = swatch})
            Next
            AddHandler item.GalleryItemClick, Sub(sender, e) DevExpress.LookAndFeel.UserLookAndFeel.Default.SkinName = e.Item.Caption
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraSplashScreen

    Public Class SplashScreenManager
        ''' <summary>Shows a new form of the given type at once and closes it when the parent form is shown.</summary>
        Public Sub New(parentForm As Form, splashFormType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            Dim splash = CType(Activator.CreateInstance(splashFormType), Form)
            splash.Show()
            splash.Update()
            AddHandler parentForm.Shown, Sub() splash.Close()
            AddHandler parentForm.Disposed, Sub() splash.Close()
        End Sub
    End Class

End Namespace
