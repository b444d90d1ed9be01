Imports System.Reflection
Imports System.Windows.Forms

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the modal windows a screen opens while a test clicks it: each queued step runs once
''' on the first open form of its type, and every message box is read and answered OK or Yes.
''' </summary>
Public Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly m_pSteps As New Queue(Of KeyValuePair(Of Type, Action(Of Form)))
    Private ReadOnly m_pBusy As New HashSet(Of Form)
    Private ReadOnly m_pTimer As New Timer With {.Interval = 30}

    Public Sub New()
        AddHandler m_pTimer.Tick, AddressOf Answer
        AddHandler Application.ThreadException, AddressOf Failed
        m_pTimer.Start()
    End Sub

    ' An exception thrown by a click is kept among the messages, not shown.
    Private Sub Failed(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
        Messages.Add(e.Exception.ToString())
    End Sub

    Public Sub [Then](Of T As Form)(ByVal pStep As Action(Of T))
        m_pSteps.Enqueue(New KeyValuePair(Of Type, Action(Of Form))(GetType(T), Sub(f) pStep(CType(f, T))))
    End Sub

    Public ReadOnly Property LastMessage As String
        Get
            Return If(Messages.Count = 0, Nothing, Messages(Messages.Count - 1))
        End Get
    End Property

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs)
        For Each pForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If Not pForm.Visible Then Continue For
            If pForm.GetType().Name = "MessageBoxForm" Then
                Messages.Add(CStr(Field(pForm, "msgbox_text")))
                Dim pButtons As MessageBoxButtons = CType(Field(pForm, "msgbox_buttons"), MessageBoxButtons)
                If pButtons = MessageBoxButtons.YesNo OrElse pButtons = MessageBoxButtons.YesNoCancel Then
                    pForm.DialogResult = DialogResult.Yes
                Else
                    pForm.DialogResult = DialogResult.OK
                End If
                Return
            End If
        Next
        If m_pSteps.Count = 0 Then Return
        For Each pForm As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If pForm.Visible AndAlso pForm.Modal AndAlso Not m_pBusy.Contains(pForm) AndAlso m_pSteps.Peek().Key.IsInstanceOfType(pForm) Then
                ' Posted, so that this tick ends and message boxes the step opens are answered.
                Dim pStep As Action(Of Form) = m_pSteps.Dequeue().Value
                m_pBusy.Add(pForm)
                pForm.BeginInvoke(New MethodInvoker(Sub()
                                                        pStep.Invoke(pForm)
                                                        m_pBusy.Remove(pForm)
                                                    End Sub))
                Return
            End If
        Next
    End Sub

    Private Shared Function Field(ByVal pObject As Object, ByVal sName As String) As Object
        Return pObject.GetType().GetField(sName, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(pObject)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        RemoveHandler Application.ThreadException, AddressOf Failed
        m_pTimer.Dispose()
    End Sub

End Class
