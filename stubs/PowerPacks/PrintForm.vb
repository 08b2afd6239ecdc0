' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing (not served by any registry here): prints
' the image of a form as one page through System.Drawing.Printing, with only the members that the
' program calls.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.PowerPacks.Printing

    Public Class PrintForm
        Inherits Component

        Public Enum PrintOption
            FullWindow
            CompatibleModeFullWindow
        End Enum

        Private settings As PrinterSettings

        Public Property DocumentName As String = "document"
        Public Property Form As Form
        Public Property PrintAction As PrintAction = PrintAction.PrintToPrinter
        Public Property PrintFileName As String

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' Nothing stands for the default printer's settings.
        ''' </summary>
        Public Property PrinterSettings As PrinterSettings
            Get
                If settings Is Nothing Then settings = New PrinterSettings()
                Return settings
            End Get
            Set(ByVal value As PrinterSettings)
                settings = value
            End Set
        End Property

        ''' <summary>
        ''' Copies the whole window from the screen into an image and prints it on one page, scaled
        ''' down to the margins when it is larger. Both options print the whole window.
        ''' </summary>
        Public Sub Print(ByVal printForm As Form, ByVal printFormOption As PrintOption)
            Using image As New Bitmap(printForm.Width, printForm.Height)
                Using g As Graphics = Graphics.FromImage(image)
                    g.CopyFromScreen(printForm.Location, Point.Empty, image.Size)
                End Using
                Using document As New PrintDocument()
                    document.DocumentName = DocumentName
                    document.PrinterSettings = PrinterSettings
                    document.DefaultPageSettings.Landscape = PrinterSettings.DefaultPageSettings.Landscape
                    document.PrintController = New StandardPrintController()
                    AddHandler document.PrintPage,
                        Sub(sender As Object, e As PrintPageEventArgs)
                            Dim area As Rectangle = e.MarginBounds
                            Dim scale As Double = Math.Min(1.0, Math.Min(area.Width / image.Width, area.Height / image.Height))
                            e.Graphics.DrawImage(image, area.X, area.Y, CInt(image.Width * scale), CInt(image.Height * scale))
                        End Sub
                    document.Print()
                End Using
            End Using
        End Sub
    End Class

End Namespace
