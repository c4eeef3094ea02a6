Imports System.IO
Imports Microsoft.VisualBasic

Public NotInheritable Class SpsSelvaLia

#Region "Variables"


#End Region

    ''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''' New '
    ''''''''''''''''''''''''''''''''''''''''''
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' With no title set, the assembly file name without extension is shown; a title containing
        ' "RankSMS " loses that text, so "RankSMS Pro" shows as "Pro".
        If Not My.Application.Info.Title = "" Then
            ApplicationTitle.Text = My.Application.Info.Title
            If ApplicationTitle.Text.Contains("RankSMS ") Then
                ApplicationTitle.Text = ApplicationTitle.Text.Replace("RankSMS ", "")
            End If
        Else
            ApplicationTitle.Text = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        End If

        ' Version.Text as set in the designer is the format string that receives major and minor;
        ' every "00" in the result then becomes "0", so "1.00" reads "1.0".
        Version.Text = System.String.Format(Version.Text, My.Application.Info.Version.Major, My.Application.Info.Version.Minor)
        If Version.Text.Contains("00") Then
            Version.Text = Version.Text.Replace("00", "0")
        End If
        ' You can add additional labels here.
        Copyright.Text = My.Application.Info.Copyright


        ''''''''''''''''''''''''''''''''''
        '''' Changin the resolution
        ''''''''''''''''''''''''''''''''''
        Dim objResolution As New Rectangle
        Dim objFont As Font
        Dim objcopyrightFont As Font
        ' Only a width of exactly 800 takes the smaller layout; any other screen keeps the
        ' designer sizes.
        objResolution = Screen.GetBounds(Me)

        If objResolution.Width = 800 Then
            objFont = New Font("verdana", 10, FontStyle.Bold, GraphicsUnit.Point)
            objcopyrightFont = New Font("verdana", 6.25, FontStyle.Regular, GraphicsUnit.Point)

            ' Each side is cut by 10%, e.g. height 300 becomes 270; assigning the Double result to
            ' the Integer property rounds it.
            Me.Height = Me.Height - ((Me.Height * 10) / 100)
            Me.Width = Me.Width - ((Me.Width * 10) / 100)

            ApplicationTitle.Font = objFont
            Copyright.SetBounds(Copyright.Location.X - ((Copyright.Location.X * 10) / 100), Copyright.Location.Y - ((Copyright.Location.Y * 5) / 100), 284, 17)
            Copyright.Font = objcopyrightFont
            Version.Font = objcopyrightFont
        End If
        ''''''''''''''''''''''

    End Sub

End Class
