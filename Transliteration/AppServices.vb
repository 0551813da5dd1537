Namespace Global.App.Hosting

    ''' <summary>
    ''' The program's forms, as My.Forms holds them.
    ''' </summary>
    Public Module AppServices

        Public Interface FormCollection
            Function GetEditorForm() As Global.Transliteration.EditorForm
            Function GetAuditForm() As Global.Transliteration.AuditWindow
            Function GetPreviewForm() As Global.Transliteration.PrintWindow
        End Interface

        Public ReadOnly Property Forms As FormCollection
            Get
                Return Global.Transliteration.My.Forms
            End Get
        End Property
    End Module
End Namespace

Namespace My
    Partial Friend Module MyProject
        Partial Friend NotInheritable Class MyForms
            Implements Global.App.Hosting.AppServices.FormCollection

            Public Function GetEditorForm() As EditorForm Implements Global.App.Hosting.AppServices.FormCollection.GetEditorForm
                Return EditorForm
            End Function

            Public Function GetAuditForm() As AuditWindow Implements Global.App.Hosting.AppServices.FormCollection.GetAuditForm
                Return AuditWindow
            End Function

            Public Function GetPreviewForm() As PrintWindow Implements Global.App.Hosting.AppServices.FormCollection.GetPreviewForm
                Return PrintWindow
            End Function
        End Class
    End Module
End Namespace
