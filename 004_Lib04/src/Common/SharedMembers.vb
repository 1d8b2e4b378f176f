' Keeps process-wide state in one module: a design-mode flag, a location point and the
' application's main form. The form is held only weakly, and a disposed form reads back as
' Nothing.
Imports System.Drawing
Imports System.Text.RegularExpressions
Imports System.Windows.Forms

Namespace Common
    Namespace SharedMembers
        <HideModuleName()>
        Public Module SharedMembers
            Public Property DesignMode() As Boolean
                Get
                    Return m_designMode
                End Get
                Set(ByVal Value As Boolean)
                    ' The OR makes the flag sticky: once True, assigning False leaves it True.
                    m_designMode = m_designMode Or Value
                End Set
            End Property
            Public PeripheralLocation As Point = New Point(-1, -1)
            Public Property MainForm() As Form
                Get
                    Dim result As Form = Nothing
                    If m_mainFormHolder IsNot Nothing Then
                        result = CType(m_mainFormHolder.Target, Form)
                    End If

                    If result IsNot Nothing Then
                        ' A disposed or disposing form is dropped from the holder here, so later
                        ' reads return Nothing at once.
                        If result.IsDisposed OrElse _
                            result.Disposing Then
                            m_mainFormHolder = Nothing
                            result = Nothing
                        End If
                    End If

                    Return result
                End Get
                Set(ByVal value As Form)
                    If value Is Nothing OrElse value.IsDisposed OrElse value.Disposing Then
                        m_mainFormHolder = Nothing
                    Else
                        ' A WeakReference lets the form be collected even while this module still
                        ' refers to it.
                        m_mainFormHolder = New WeakReference(value)
                    End If
                End Set
            End Property
            Private m_mainFormHolder As WeakReference
            Private m_regEx As New Regex(".*Visual Studio.*\\IDE\\", RegexOptions.IgnoreCase)
            ''' <summary>
            ''' Starts True only when the application base path contains "Visual Studio" followed by
            ''' "\IDE\" and the code runs in the default AppDomain.
            ''' </summary>
            Private m_designMode As Boolean = m_regEx.Match(AppDomain.CurrentDomain.SetupInformation.ApplicationBase).Success AndAlso AppDomain.CurrentDomain.IsDefaultAppDomain
        End Module

       
    End Namespace
End Namespace
