Imports System.Reflection
Imports DemoCSLA.Windows

''' <summary>Helpers to drive the program's windows as a user does, with no modal box left waiting.</summary>
Public Module Ventanas

    ''' <summary>Shows the form and lets it handle its pending messages.</summary>
    Public Function Muestra(Of T As Form)(ByVal ventana As T) As T
        ventana.Show()
        Application.DoEvents()
        Return ventana
    End Function

    ''' <summary>Opens the window with MainForm's toolbar button or menu item, as an MDI child, as the user does.</summary>
    Public Function Abre(Of T As Form)(ByVal principal As MainForm, ByVal opcion As ToolStripItem) As T
        opcion.PerformClick()
        Application.DoEvents()
        Return principal.MdiChildren.OfType(Of T).Single
    End Function

    ''' <summary>A protected member of a form, such as a template's toolbar button.</summary>
    Public Function Miembro(Of T)(ByVal objeto As Object, ByVal nombre As String) As T
        Dim tipo As Type = objeto.GetType
        Do
            Dim propiedad As PropertyInfo = tipo.GetProperty(nombre, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
            If propiedad IsNot Nothing Then Return CType(propiedad.GetValue(objeto, Nothing), T)
            tipo = tipo.BaseType
        Loop
    End Function

    ''' <summary>When a window of type T opens, modal or not, runs the action on it.</summary>
    Public Sub AlAbrir(Of T As Form)(ByVal accion As Action(Of T))
        AlAbrir(Function(f) TypeOf f Is T, Sub(f) accion(CType(f, T)))
    End Sub

    Private m_Fallos As New List(Of Exception)

    ''' <summary>Rethrows the first failure met while acting on a window opened by the program.</summary>
    Public Sub SinFallos()
        Dim fallos As Exception() = m_Fallos.ToArray
        m_Fallos.Clear()
        If fallos.Length > 0 Then Throw New Exception("Fallo en una ventana", fallos(0))
    End Sub

    Private Sub AlAbrir(ByVal busca As Func(Of Form, Boolean), ByVal accion As Action(Of Form))
        Dim reloj As New Timer With {.Interval = 50}
        AddHandler reloj.Tick, Sub()
                                   For Each ventana As Form In Application.OpenForms
                                       If ventana.Visible AndAlso busca(ventana) Then
                                           reloj.Dispose()
                                           Try
                                               accion(ventana)
                                           Catch ex As Exception
                                               m_Fallos.Add(ex)
                                               ventana.Close()
                                           End Try
                                           Return
                                       End If
                                   Next
                               End Sub
        reloj.Start()
    End Sub

    ''' <summary>Double-clicks a cell of the grid, as the user does on a row.</summary>
    Public Sub DobleClic(ByVal grilla As DataGridView, ByVal fila As Integer)
        grilla.CurrentCell = grilla.Rows(fila).Cells(1)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(grilla, New Object() {New DataGridViewCellEventArgs(1, fila)})
        Application.DoEvents()
    End Sub

    ''' <summary>The values of one column of the grid, top to bottom.</summary>
    Public Function Columna(ByVal grilla As DataGridView, ByVal indice As Integer) As List(Of String)
        Return grilla.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(indice).FormattedValue)).ToList
    End Function

    ''' <summary>Types the text into the box and leaves it, so that its binding takes the value.</summary>
    Public Sub Escribe(ByVal caja As Control, ByVal texto As String)
        caja.Text = texto
        If caja.DataBindings.Count > 0 Then caja.DataBindings(0).WriteValue()
    End Sub

    ''' <summary>
    ''' While it lasts, answers every message box with the given button and keeps its text, so that
    ''' no test waits on one.
    ''' </summary>
    Public Class Mensajes : Implements IDisposable
        Private WithEvents m_Reloj As New Timer With {.Interval = 50}
        Public ReadOnly Textos As New List(Of String)
        Public Respuesta As DialogResult

        Public Sub New(Optional ByVal respuesta As DialogResult = DialogResult.OK)
            Me.Respuesta = respuesta
            m_Reloj.Start()
        End Sub

        Private Sub Responde(ByVal sender As Object, ByVal e As EventArgs) Handles m_Reloj.Tick
            For Each ventana As Form In Application.OpenForms
                If ventana.Visible AndAlso ventana.GetType.Name = "MessageBoxForm" AndAlso ventana.DialogResult = DialogResult.None Then
                    Textos.Add(CStr(ventana.GetType.GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(ventana)))
                    ventana.DialogResult = Respuesta
                    Return
                End If
            Next
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            m_Reloj.Dispose()
        End Sub
    End Class

End Module
