' Collects controls so that each is invalidated at most once per batch. Update then repaints every
' collected control at once and empties the list for the next batch.
Imports System
Imports System.Collections.Generic
Imports System.Windows.Forms

Public Class RefreshManager
   Private m_controls As List(Of Control) = New List(Of Control)

   Public Sub New()
   End Sub

   Public Sub Invalidate(ByVal control As Control)
      ' A control that is already pending is skipped, so a later call keeps the first child flag.
      If Not m_controls.Contains(control) Then
         m_controls.Add(control)
         control.Invalidate()
      End If
   End Sub

   Public Sub Invalidate(ByVal control As Control, ByVal child As Boolean)
      If Not m_controls.Contains(control) Then
         m_controls.Add(control)
         control.Invalidate(child)
      End If
   End Sub

   ''' <summary>
   ''' Passing False drops the pending list without forcing repaints.
   ''' </summary>
   Public Sub Update(Optional ByVal refresh As Boolean = True)
      If refresh Then
         For Each ctrl As Control In m_controls
            ctrl.Update()
         Next
      End If
      m_controls.Clear()
   End Sub
End Class
