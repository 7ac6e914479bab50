' A Form base class that keeps its caption as a bare text plus an optional bracketed description.
' It translates its caption and child controls when it loads, and again whenever TSaver's shared
' handler raises LanguageChange. Translation walks the control tree recursively, calling
' ITranslatable.Translate on descendants. Through reflection over private IToolbar fields, it also
' translates the toolbars of forms and user controls. The nested ChildFormsManager tracks child
' forms shown through it, hides and shows them with an MDI owner's activation and closes them when
' that owner closes. It reports user-closed children through OnClose, which the form re-raises as
' ChildClose and forwards to IFormControlInterface descendants.
Imports System.ComponentModel
Imports Ixleza.Controls.Enums

Public Class IForm
    Inherits Form

    ''' <summary>
    ''' The ID fields default to -1 and empty values, and both lists are cleared when the form is
    ''' disposed.
    ''' </summary>
    Public ID As Integer = -1
    Public IDs As New List(Of Integer)
    Public IDString As String = ""
    Public IDsString As New List(Of String)

    Public Property OpenMode As OpenModeList = OpenModeList._New

    Public Event TranslateStart()
    Public Event TranslateFinish()

    'private
    Private iText As String = ""

    ''' <summary>
    ''' Shadows Form.Text, so the getter returns only the bare caption while the window title also
    ''' shows the description; e.g. Text "Orders" with TextDescription "Draft" shows "Orders
    ''' [Draft]", yet Text still returns "Orders". Code holding the form as a plain Form reads the
    ''' full title instead.
    ''' </summary>
    Public Shadows Property Text() As String
        Get
            Return iText
        End Get
        Set(value As String)
            iText = value
            ' Setting MyBase.Text raises TextChanged while this runs, and iText is already
            ' updated, so Me_TextChanged compares against the new bare caption.
            MyBase.Text = iText & IIf(TextDescription.Length > 0, " [" & TextDescription & "]", "")
        End Set
    End Property
    Property AutoTranslate() As Boolean = True
    ''' <summary>
    ''' DynamicValue becomes True once the caption moves away from OriginValue outside translation,
    ''' and from then on Translate() leaves the caption alone.
    ''' </summary>
    Private Property DynamicValue() As Boolean = False
    ''' <summary>
    ''' OriginValue holds the first non-empty caption and serves as the source text for every
    ''' caption translation.
    ''' </summary>
    Private Property OriginValue() As String = ""

    'Translate
    Private WithEvents TranslateHandler As TSaver.TranslateEventHandlerClass = TSaver.TranslateEventHandler
    ''' <summary>
    ''' Suspended marks caption assignments made by translation, so TextChanged does not mistake
    ''' them for dynamic edits.
    ''' </summary>
    Private Suspended As Boolean = False

    Public Sub New()
        ' KeyPreview lets the form's KeyDown see Ctrl+T even while a child control has focus.
        KeyPreview = True
    End Sub

    ''' <summary>
    ''' Outside the designer, this translates the caption first and then every descendant, bracketed
    ''' by TranslateStart and TranslateFinish.
    ''' </summary>
    Private Sub TranslateHandler_LanguageChange(ByVal Lang As TSaver.Languages) Handles TranslateHandler.LanguageChange
        If Not Me.DesignMode Then
            RaiseEvent TranslateStart()

            Translate()
            Translate(Me)

            RaiseEvent TranslateFinish()
        End If
    End Sub

    Private Sub Me_Disposed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Disposed
        TranslateHandler = Nothing
    End Sub

    Private Sub IForm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' In on-demand mode, Ctrl+T opens frmTranslator for the "FormCaption" key. On OK, the
        ' caption is reloaded for the active language with Suspended set, so the change is not
        ' marked dynamic.
        If e.Control And e.KeyCode = Keys.T Then
            If TSaver.EnableTranslationMode = TSaver.TranslatorMode._TranslateOnDemand Then
                Dim f As New frmTranslator(Me, "FormCaption", Text)
                If f.ShowDialog = DialogResult.OK Then
                    Suspended = True
                    Try
                        Text = TSaver.LoadObjectOnDemand(Me, "FormCaption", Text, TSaver.ActiveLanguage, True)
                    Finally
                        Suspended = False
                    End Try
                End If
                ' Forms shown with ShowDialog are not disposed when they close, so the dialog is
                ' disposed here.
                f.Dispose()
            End If
        End If
    End Sub

    Private Sub Me_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        If Not Me.DesignMode Then
            ' The first non-empty caption is recorded as the source. For example, the designer
            ' sets "Orders", which becomes OriginValue; code later sets "Order 15" outside
            ' translation, so DynamicValue turns True and translation stops overwriting it.
            If OriginValue.Length = 0 And Me.Text.Length > 0 Then
                OriginValue = Me.Text
            ElseIf OriginValue.Length > 0 AndAlso OriginValue <> Me.Text AndAlso Not Suspended Then
                DynamicValue = True
            End If
        End If
    End Sub

    Private Sub Translate()
        Try
            If Not Me.DesignMode Then
                If Suspended Or DynamicValue Then Exit Sub
                Select Case TSaver.EnableTranslationMode
                    Case TSaver.TranslatorMode._Translate, TSaver.TranslatorMode._ShowUntranslated, TSaver.TranslatorMode._ShowTranslated, TSaver.TranslatorMode._TranslateOnDemand
                        ' The assignment below raises TextChanged, and Suspended keeps that
                        ' handler from setting DynamicValue.
                        Suspended = True
                        Dim block As Boolean = True
                        If Not block Then
                            Text = TSaver.LoadObject(Me, "FormCaption", OriginValue)
                        Else
                            Text = TSaver.LoadObjectOnDemand(Me, "FormCaption", OriginValue, TSaver.ActiveLanguage, True)
                        End If
                        Suspended = False
                    ' In _WriteUntranslated mode, the current caption is saved under "FormCaption"
                    ' and left unchanged.
                    Case TSaver.TranslatorMode._WriteUntranslated
                        TSaver.SaveObject(Me, "FormCaption", Text)
                End Select
            End If
        Catch ex As Exception
            ' Suspended is reset so a failed lookup does not leave later caption edits
            ' unclassified.
            Suspended = False
            MsgBox("Translation in IForm control: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Load translates in order: the caption, then the descendants, then the toolbar fields
    ''' declared on the form itself.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not Me.DesignMode Then
            Translate()
            Translate(Me)
            Me.TranslateToolbars(Me)
        End If
    End Sub

    ''' <summary>
    ''' The loop only runs when c has children, so the HasChildren test always passes inside it.
    ''' Every child is therefore recursed into before it is translated itself, which means deeper
    ''' controls are translated first.
    ''' </summary>
    Sub Translate(ByVal c As Control)
        Try
            For Each ctl In c.Controls
                If c.HasChildren Then Translate(ctl)

                ' Nested IForm instances are skipped here because they translate themselves from
                ' their own Load and LanguageChange handlers; only their toolbars are handled
                ' through the next line.
                If TypeOf ctl Is ITranslatable And Not TypeOf ctl Is IForm Then CType(ctl, ITranslatable).Translate()
                If TypeOf ctl Is UserControl Or TypeOf ctl Is IForm Or TypeOf ctl Is IMDIFormCaption Or TypeOf ctl Is IMDIFormMainPanel Or TypeOf ctl Is IFormMainBar Then
                    TranslateToolbars(ctl)
                End If
            Next
        Catch ex As Exception
            MsgBox("Translation in IForm control: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each component is cast to ITranslatable. A toolbar that does not implement it throws
    ''' InvalidCastException, which ends the loop and is shown in the message box.
    ''' </summary>
    Private Sub TranslateToolbars(ByVal ctl As Control)
        Try  'Translate Toolbars
            For Each C As IComponent In GetComponents(ctl)
                CType(C, ITranslatable).Translate()
            Next
        Catch ex As Exception
            MsgBox("Translation in IForm control: " & ex.ToString)
        End Try
    End Sub

    ''' <summary>Text PropertyName tohoto formulare v jazyce aplikace (TSaver), jinak DefaultText.</summary>
    Public Function LoadObject(ByVal PropertyName As String, ByVal DefaultText As String) As String
        Return TSaver.LoadObject(Me, PropertyName, DefaultText)
    End Function

#Region "Disable Animations"

    ''' <summary>
    ''' Reflection reads only instance non-public fields declared on the control's exact runtime
    ''' type, since DeclaredOnly excludes base-class fields. It keeps fields whose type is exactly
    ''' IToolbar, so fields typed as subclasses and null values are left out.
    ''' </summary>
    Public Function GetComponents(ByVal frm As Control) As List(Of Component)
        Dim l As New List(Of Component)

        Dim fields() As Reflection.FieldInfo = frm.GetType().GetFields(Reflection.BindingFlags.DeclaredOnly Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
        For Each fld As Reflection.FieldInfo In fields
            'get only fields with type of IToolbar
            If fld.FieldType.UnderlyingSystemType Is GetType(IToolbar) Then
                'ToolbarsManager will allways implement Icomponent so it will be threated as Component
                Dim c As System.ComponentModel.Component = TryCast(fld.GetValue(frm), Component)
                'if not null include it in the result
                If c IsNot Nothing Then
                    l.Add(c)
                End If
            End If
        Next

        Return l
    End Function

    ''' <summary>
    ''' If set to true animations and transitions will be turned off
    ''' </summary>
    ''' <remarks></remarks>
    Public Property DisableAnimations As Boolean = True

#End Region

#Region "Text Description"

    Private iTextDescription As String = ""

    ''' <summary>
    ''' The setter rebuilds the window title from iText the same way the Text setter does, so the
    ''' two can be set in either order.
    ''' </summary>
    Public Property TextDescription As String
        Get
            Return iTextDescription
        End Get
        Set(value As String)
            iTextDescription = value
            MyBase.Text = iText & IIf(TextDescription.Length > 0, " [" & TextDescription & "]", "")
        End Set
    End Property

#End Region

#Region "Child manager"

    '''<summary>ExclusivityLevel defines if form or its childs should hide the menubar or hide the tabbar</summary>
    Public Enum ExclusivityLevel
        ''' <summary>Tabbar and toolbar allowed</summary>
        _base
        ''' <summary>Tabbar not allowed. Toolbar allowed.</summary>
        _hiddentabs
        ''' <summary>Toolbar and all tabs within current "main tab" are | allowed.</summary>
        _exclusivewithinform
        ''' <summary>Toolbar and all tabs within current "main tab" are | allowed.</summary>
        _exclusivewithinformNoSwitch = 9
        ' Jmena z 020 (prihlasovaci okno a jeho designer).
        Level2 = _exclusivewithinform
        ''' <summary>
        ''' These aliases reuse earlier values: Level2 and AtThisForm equal 2, Containment equals 9,
        ''' and None and both MainNormal members equal 0. A comparison therefore cannot tell them
        ''' apart; only the 40 and 41 members are distinct.
        ''' </summary>
        Containment = _exclusivewithinformNoSwitch
        ' Urovne hlavniho okna 020 (MainFormV9): bezne okno, okno jen v ramci sve zalozky, prihlaseni.
        None = _base
        MainNormalNoTools = _base
        MainNormalWithTools = _base
        AtThisForm = _exclusivewithinform
        LogginFormExclusive = 40
        MainLogginForm = 41
    End Enum

    Public Property Exclusive As ExclusivityLevel = ExclusivityLevel._base
    Public Property ModuleKey As String = ""
    Public Property ModuleIndex As Integer = 0

    ''' <summary>
    ''' Manages child forms launched from this form manually trough ChildManager or throught UI.ShowForm
    ''' </summary>
    ''' <remarks></remarks>
    Public Class ChildFormsManager
        Implements IDisposable

        ''' <summary>Event for closing form. Returns form and its dialod result.</summary>
        Public Event OnClose(ByVal f As IForm, ByVal r As System.Windows.Forms.DialogResult)

        ''' <summary>Owner of child forms</summary>
        Private WithEvents iOwner As Form = Nothing
        ''' <summary>
        ''' Holds only the forms passed to ShowForm, and each is removed when its closing is not
        ''' cancelled.
        ''' </summary>
        Private iChildForms As New List(Of IForm)

        Public ReadOnly Property ChildForms() As List(Of IForm)
            Get
                Return iChildForms
            End Get
        End Property

        ''' <summary>
        ''' The owner is kept in a WithEvents Form field, so its Activated, Deactivate, FormClosing
        ''' and ParentChanged events drive the handlers below.
        ''' </summary>
        Public Sub New(ByVal Owner As IForm)
            Me.iOwner = Owner
        End Sub

        ''' <summary>Show form and adds it to the list of child forms. The manager then manages the form.</summary>
        ''' <param name="f">Form to show and manage.</param>
        ''' <remarks></remarks>
        Public Sub ShowForm(ByVal f As IForm)
            ' The form is listed and hooked before Show, so a close that happens during or right
            ' after showing is still tracked.
            iChildForms.Add(f)
            AddHandler f.FormClosing, AddressOf ChildFormClosing
            f.Show(Me.iOwner)
        End Sub

        ''' <summary>
        ''' Forms shown this way are not added to iChildForms, so the manager never hides, shows or
        ''' closes them. UI.MDIForm is the value iOwner_ParentChanged stores.
        ''' </summary>
        Sub ShowFormInMDI(ByVal f As IForm)
            f.MdiParent = UI.MDIForm
            f.Show()
        End Sub

        ''' <summary>
        ''' HideAll and ShowAll recurse through each child's own ChildManager, so a whole chain of
        ''' nested child forms follows the owner.
        ''' </summary>
        Private Sub HideAll()
            Dim f As IForm
            For Each f In iChildForms
                f.Hide()
                f.ChildManager.HideAll()
            Next
        End Sub
        Private Sub ShowAll()
            Dim f As IForm
            For Each f In iChildForms
                f.Show()
                f.ChildManager.ShowAll()
            Next
        End Sub

        ''' <summary>
        ''' Children follow activation only when the owner is an MDI child; a top-level owner leaves
        ''' its children as they are.
        ''' </summary>
        Private Sub iOwner_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles iOwner.Activated
            If iOwner.MdiParent IsNot Nothing Then
                ShowAll()
            End If
        End Sub

        Private Sub iOwner_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles iOwner.Deactivate
            If iOwner.MdiParent IsNot Nothing Then
                HideAll()
            End If
        End Sub

        ''' <summary>
        ''' A closing cancelled by another handler leaves the form listed and hooked. OnClose is
        ''' raised only for UserClosing, so closes for other reasons drop the form silently.
        ''' </summary>
        Private Sub ChildFormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs)
            If Not e.Cancel Then
                ChildForms.Remove(CType(sender, IForm))
                If e.CloseReason = CloseReason.UserClosing Then
                    RaiseEvent OnClose(CType(sender, IForm), CType(sender, IForm).DialogResult)
                End If
                ' Unhooking here drops the child's reference back to this manager once the form is
                ' gone from the list.
                RemoveHandler CType(sender, IForm).FormClosing, AddressOf ChildFormClosing
            End If
        End Sub

        Private Sub iOwner_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles iOwner.FormClosing
            If iOwner.MdiParent IsNot Nothing Then
                ' Each child is asked to close once. ChildFormClosing removes each closed form from
                ' the list, and a child that cancels its closing stays in it.
                For Each cf As IForm In ChildForms.ToArray()
                    ' OnClose then reports DialogResult.Cancel for every child closed because its
                    ' owner closed.
                    cf.DialogResult = DialogResult.Cancel
                    cf.Close()
                Next
            End If
        End Sub

        ''' <summary>
        ''' When the owner becomes an MDI child, its MDI parent is stored in UI.MDIForm for later
        ''' use by ShowFormInMDI.
        ''' </summary>
        Private Sub iOwner_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles iOwner.ParentChanged
            If CType(sender, Form).MdiParent IsNot Nothing Then
                UI.MDIForm = CType(sender, Form).MdiParent
            End If
        End Sub

        Private disposedValue As Boolean = False        ' To detect redundant calls

        ' IDisposable
        Protected Overridable Sub Dispose(ByVal disposing As Boolean)
            ' Disposing only clears the list and the owner reference; the child forms are neither
            ' closed nor disposed.
            If Not Me.disposedValue Then
                iChildForms.Clear()
                iOwner = Nothing
            End If
            Me.disposedValue = True
        End Sub

#Region " IDisposable Support "
        ' This code added by Visual Basic to correctly implement the disposable pattern.
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Do not change this code. Put cleanup code in Dispose(ByVal disposing As Boolean) above.
            Dispose(True)
            GC.SuppressFinalize(Me)
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' Each form gets its own manager bound to itself, and this manager is disposed in
    ''' IForm_Disposed.
    ''' </summary>
    Public WithEvents ChildManager As New ChildFormsManager(Me)

#End Region

    'UI.ShowForm Close event
    Public Event ChildClose(ByRef f As IForm, ByVal r As DialogResult)

    ''' <summary>
    ''' The close is re-raised first on the form and then pushed down to every descendant
    ''' implementing IFormControlInterface.
    ''' </summary>
    Private Sub ChildManager_OnClose(ByVal f As IForm, ByVal r As DialogResult) Handles ChildManager.OnClose
        RaiseEvent ChildClose(f, r)
        RaiseCloseEventOnChidControls(Me, f, r)
    End Sub

    ''' <summary>
    ''' Uses the same recursion as Translate(Control), so nested controls receive ChildClose before
    ''' their parent does.
    ''' </summary>
    Private Sub RaiseCloseEventOnChidControls(ByVal c As Control, ByRef f As IForm, ByVal r As Windows.Forms.DialogResult)
        Try
            For Each ctl In c.Controls
                If c.HasChildren Then RaiseCloseEventOnChidControls(ctl, f, r)
                If TypeOf ctl Is IFormControlInterface Then CType(ctl, IFormControlInterface).ChildClose(f, r)
            Next
        Catch ex As Exception
            MsgBox("Raisg child close event in IForm control: " & ex.ToString)
        End Try
    End Sub

    Public Property MainTabColor As Color = Color.White

#Region "Form active"

    Private iisActiveForm As Boolean = False

    Public ReadOnly Property isActiveForm As Boolean
        Get
            Return iisActiveForm
        End Get
    End Property

    ''' <summary>
    ''' isActiveForm follows Activated and Deactivate and starts as False until the form is first
    ''' activated.
    ''' </summary>
    Private Sub IForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        iisActiveForm = True
    End Sub

    Private Sub IForm_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        iisActiveForm = False
    End Sub

#End Region

    Private Sub IForm_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ChildManager.Dispose()
        IDs.Clear()
        IDsString.Clear()
    End Sub

    ''' <summary>Text prelozeny do aktivniho jazyka (TSaver.TranslateObject).</summary>
    Protected Shared Function TRL(ByVal Text As String) As String
        Return TSaver.TranslateObject(Text)
    End Function

    ''' <summary>Text prelozeny do aktivniho jazyka (008 seznam skupin: texty sloupcu v SQL).</summary>
    Public Function Translate(ByVal Text As String) As String
        Return TRL(Text)
    End Function

End Class
