' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.PrintForm, which cannot be had under Mono.
' It holds only the members NtsFrm uses. Print copies the form as it shows on the screen, its
' fields and their text included, and prints that picture through System.Drawing.Printing.
Imports System.ComponentModel
Imports System.Drawing.Printing

Namespace Global.Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Private MySettings As PrinterSettings

        Public Property DocumentName As String
        Public Property Form As Form
        Public Property PrintAction As PrintAction
        Public Property PrintFileName As String

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Made on first use when the designer hands in Nothing, so callers can always set pages.
        ''' </summary>
        Public Property PrinterSettings As PrinterSettings
            Get
                If MySettings Is Nothing Then
                    MySettings = New PrinterSettings()
                End If
                Return MySettings
            End Get
            Set(ByVal value As PrinterSettings)
                MySettings = value
            End Set
        End Property

        Public Sub Print()
            Form.Activate()
            Form.Refresh()
            Application.DoEvents()
            ' The client area as it shows on the screen, menu and fields included.
            Dim Area As Rectangle = Form.RectangleToScreen(Form.ClientRectangle)
            Dim Picture As New Bitmap(Area.Width, Area.Height)
            Using g As Graphics = Graphics.FromImage(Picture)
                g.CopyFromScreen(Area.Location, Point.Empty, Area.Size)
            End Using
            Using Doc As New PrintDocument()
                Doc.DocumentName = DocumentName
                Doc.PrinterSettings = PrinterSettings
                Doc.DefaultPageSettings = PrinterSettings.DefaultPageSettings
                PrinterSettings.PrintToFile = (PrintAction = PrintAction.PrintToFile)
                If PrinterSettings.PrintToFile Then
                    PrinterSettings.PrintFileName = PrintFileName
                End If
                AddHandler Doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        ' Scaled down to fit within the margins, keeping its proportions.
                        Dim Page As Rectangle = e.MarginBounds
                        Dim Scale As Single = Math.Min(1.0F, Math.Min(Page.Width / Picture.Width, Page.Height / Picture.Height))
                        e.Graphics.DrawImage(Picture, Page.Left, Page.Top, Picture.Width * Scale, Picture.Height * Scale)
                    End Sub
                Doc.Print()
            End Using
            Picture.Dispose()
        End Sub
    End Class
End Namespace
