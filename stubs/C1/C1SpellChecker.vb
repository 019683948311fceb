' Stand-in for ComponentOne's C1SpellChecker component (C1.Win.C1SpellChecker), which no registry
' serves. A plain stand-in: it keeps the dictionary file names it is given and checks nothing, so
' the text boxes it is attached to work as plain text boxes. Own code, written from the callers.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace C1.Win.C1SpellChecker

    Public Class C1SpellChecker
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property MainDictionary As New SpellDictionary
        Public ReadOnly Property UserDictionary As New SpellDictionary

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Would underline misspelt words as they are typed; checks nothing here.</summary>
        Public Sub SetActiveSpellChecking(ByVal control As Control, ByVal active As Boolean)
        End Sub

        ''' <summary>Would check the editor's words; checks nothing here.</summary>
        Public Sub SetSpellChecking(ByVal editor As TextBoxBase, ByVal check As Boolean)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

    End Class

    ''' <summary>A dictionary file; only its name is kept.</summary>
    Public Class SpellDictionary
        Public Property FileName As String
    End Class

End Namespace
