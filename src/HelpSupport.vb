Imports System.IO

''' <summary>
''' The program's help file and the F1 help of its dialogs.
''' </summary>
Module HelpSupport

    ''' <summary>
    ''' The compiled help file beside the program. It is documentation the sources don't hold.
    ''' </summary>
    Friend ReadOnly HelpFile As String = Path.Combine(Application.StartupPath, "Teslameter.chm")

    Friend ReadOnly DialogHelp As New HelpProvider With {.HelpNamespace = HelpFile}

    ''' <summary>
    ''' Lets F1 on the form open the help file at the page topic. helpContext is the page's number
    ''' in the help project; the viewer is opened by the page's name.
    ''' </summary>
    Friend Sub GetHelp(form As Form, helpContext As Integer, topic As String)
        DialogHelp.SetHelpNavigator(form, HelpNavigator.Topic)
        DialogHelp.SetHelpKeyword(form, topic)
        DialogHelp.SetShowHelp(form, True)
    End Sub

End Module
