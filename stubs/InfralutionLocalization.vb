' Stand-in for Infralution.Localization's CultureManager: no registry here serves that library. Setting
' ApplicationUICulture sets the thread's UI culture and re-applies each managed control's localized texts
' from its own resources (ComponentResourceManager on its type), and those of each UserControl inside it
' from the UserControl's own resources; sizes and places, and texts the program has set itself, are left alone.
Namespace Infralution.Localization

    Public Class CultureManager
        Inherits ComponentModel.Component

        Private Shared ReadOnly _live As New List(Of CultureManager)
        Private Shared _culture As Globalization.CultureInfo
        Private Shared _previous As Globalization.CultureInfo

        Public Property ManagedControl As Control

        Public Sub New(container As ComponentModel.IContainer)
            container.Add(Me)
            _live.Add(Me)
        End Sub

        Public Shared Property ApplicationUICulture As Globalization.CultureInfo
            Get
                Return If(_culture, Threading.Thread.CurrentThread.CurrentUICulture)
            End Get
            Set(value As Globalization.CultureInfo)
                _previous = ApplicationUICulture
                _culture = value
                Threading.Thread.CurrentThread.CurrentUICulture = value
                For Each manager In _live.ToArray()
                    manager.ApplyTexts()
                Next
            End Set
        End Property

        Private Sub ApplyTexts()
            If ManagedControl Is Nothing OrElse ManagedControl.IsDisposed Then Return
            Dim resources As New ComponentModel.ComponentResourceManager(ManagedControl.GetType())
            Try
                SetText(resources, "$this", ManagedControl)
                ApplyChildren(resources, ManagedControl)
            Catch ex As Resources.MissingManifestResourceException
                ' the control has no resources of its own: nothing to re-apply
            End Try
        End Sub

        Private Sub ApplyChildren(resources As ComponentModel.ComponentResourceManager, parent As Control)
            For Each c As Control In parent.Controls
                SetText(resources, c.Name, c)
                If TypeOf c Is ToolStrip Then ApplyItems(resources, DirectCast(c, ToolStrip).Items)
                If c.ContextMenuStrip IsNot Nothing Then ApplyItems(resources, c.ContextMenuStrip.Items)
                If TypeOf c Is DataGridView Then
                    For Each col As DataGridViewColumn In DirectCast(c, DataGridView).Columns
                        Dim header = Lookup(resources, col.Name & ".HeaderText")
                        If header IsNot Nothing Then col.HeaderText = header
                    Next
                End If
                ApplyChildren(If(OwnResources(c), resources), c)
            Next
        End Sub

        Private Shared Function OwnResources(c As Control) As ComponentModel.ComponentResourceManager
            Dim t = c.GetType()
            If TypeOf c Is UserControl AndAlso t.Assembly.GetManifestResourceNames().Contains(t.FullName & ".resources") Then
                Return New ComponentModel.ComponentResourceManager(t)
            End If
            Return Nothing
        End Function

        Private Sub ApplyItems(resources As ComponentModel.ComponentResourceManager, items As ToolStripItemCollection)
            For Each item As ToolStripItem In items
                SetText(resources, item.Name, item)
                Dim tip = Lookup(resources, item.Name & ".ToolTipText")
                If tip IsNot Nothing Then item.ToolTipText = tip
                If TypeOf item Is ToolStripDropDownItem Then ApplyItems(resources, DirectCast(item, ToolStripDropDownItem).DropDownItems)
            Next
        End Sub

        Private Sub SetText(resources As ComponentModel.ComponentResourceManager, name As String, target As Object)
            Dim text = Lookup(resources, name & ".Text")
            If text IsNot Nothing AndAlso target.Text = Lookup(resources, name & ".Text", _previous) Then target.Text = text
        End Sub

        Private Function Lookup(resources As ComponentModel.ComponentResourceManager, key As String,
                                Optional culture As Globalization.CultureInfo = Nothing) As String
            If key.StartsWith(".") Then Return Nothing
            Return TryCast(resources.GetObject(key, If(culture, ApplicationUICulture)), String)
        End Function

        Protected Overrides Sub Dispose(disposing As Boolean)
            _live.Remove(Me)
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
