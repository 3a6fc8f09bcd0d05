' Stand-in for VB6's FileListBox (Microsoft.VisualBasic.Compatibility.VB6), which is not to be had
' here: a ListBox that lists the names of the files in Path that match Pattern.
Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Class FileListBox
        Inherits ListBox

        Private folder As String = ""
        Private patterns As String = "*.*"
        Private filling As Boolean

        Public Property Path() As String
            Get
                Return folder
            End Get
            Set(ByVal value As String)
                folder = value
                Refresh()
            End Set
        End Property

        ' Several patterns are separated by ";", as in "a.inp;a.out;*.dat".
        Public Property Pattern() As String
            Get
                Return patterns
            End Get
            Set(ByVal value As String)
                patterns = value
                Refresh()
            End Set
        End Property

        ' Re-reads the folder. Names match without regard to case, as on Windows.
        Public Overrides Sub Refresh()
            Dim names As New List(Of String)
            Try
                For Each f As IO.FileInfo In New IO.DirectoryInfo(folder).GetFiles()
                    For Each p As String In patterns.Split(";"c)
                        If p <> "" AndAlso UCase(f.Name) Like UCase(p) Then
                            names.Add(f.Name)
                            Exit For
                        End If
                    Next
                Next
            Catch ex As Exception
            End Try
            names.Sort(StringComparer.OrdinalIgnoreCase)
            filling = True
            Items.Clear()
            Items.AddRange(names.ToArray())
            filling = False
            MyBase.Refresh()
        End Sub

        ' Like the VB6 control, re-reading the list raises no selection event.
        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            If Not filling Then MyBase.OnSelectedIndexChanged(e)
        End Sub

    End Class

End Namespace
