Imports System.Threading
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Un seul fil d'interface pour tous les tests, comme dans le programme : les instances par défaut
''' des fenêtres (My.Forms) sont propres à chaque fil. Les boîtes de message sont lues et fermées
''' comme un utilisateur le ferait.
''' </summary>
Public Module Ui
    Private Pont As Control

    Private Sub Demarre()
        If Pont IsNot Nothing Then Return
        Dim Pret As New ManualResetEvent(False)
        Dim Fil As New Thread(Sub()
                                  Dim C As New Control()
                                  C.CreateControl()
                                  Dim H = C.Handle
                                  Pont = C
                                  Pret.Set()
                                  Application.Run()
                              End Sub)
        Fil.SetApartmentState(ApartmentState.STA)
        Fil.IsBackground = True
        Fil.Start()
        Pret.WaitOne()
    End Sub

    ''' <summary>Exécute sur le fil d'interface et attend le résultat.</summary>
    Public Function Run(Of T)(F As Func(Of T)) As T
        Demarre()
        Return CType(Pont.Invoke(F), T)
    End Function

    Public Sub Run(A As Action)
        Demarre()
        Pont.Invoke(A)
    End Sub

    ''' <summary>Lance sans attendre (un clic qui ouvre une boîte modale).</summary>
    Public Sub Post(A As Action)
        Demarre()
        Pont.BeginInvoke(A)
    End Sub

    Public Function WaitFor(Condition As Func(Of Boolean), Optional Secondes As Integer = 30) As Boolean
        Dim Fin = Date.Now.AddSeconds(Secondes)
        While Date.Now < Fin
            If Run(Function() Condition()) Then Return True
            Thread.Sleep(100)
        End While
        Return False
    End Function

    Private Function BoiteOuverte() As Form
        Return Run(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible))
    End Function

    ''' <summary>Attend une boîte de message, rend son texte et la ferme avec la réponse donnée.</summary>
    Public Function Answer(Optional Reponse As DialogResult = DialogResult.OK, Optional Secondes As Integer = 30) As String
        Dim Boite As Form = Nothing
        If Not WaitFor(Function()
                           Boite = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                           Return Boite IsNot Nothing
                       End Function, Secondes) Then Return Nothing
        Dim Texte = CStr(Boite.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Boite))
        Run(Sub() Boite.DialogResult = Reponse)
        WaitFor(Function() Not Boite.Visible, 10)
        Return Texte
    End Function

    ''' <summary>Aucune boîte de message n'est ouverte après ce délai.</summary>
    Public Function NoMessage(Optional Secondes As Integer = 2) As Boolean
        Thread.Sleep(Secondes * 1000)
        Return BoiteOuverte() Is Nothing
    End Function

    ''' <summary>Le formulaire ouvert de ce nom, visible, ou Nothing.</summary>
    Public Function Shown(Nom As String) As Form
        Return Run(Function() Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Name = Nom AndAlso f.Visible))
    End Function

    ''' <summary>Montre la fenêtre principale, comme Loading une fois la licence vérifiée.</summary>
    Public Function FenetrePrincipale() As Global.TechAssist.TechAssist
        Return Run(Function()
                       Dim F = Global.TechAssist.My.MyProject.Forms.TechAssist
                       F.Show()
                       Return F
                   End Function)
    End Function

    ''' <summary>Ferme toutes les fenêtres entre deux tests.</summary>
    Public Sub CloseAll()
        For Essai = 1 To 3
            Dim Boite = BoiteOuverte()
            If Boite IsNot Nothing Then Run(Sub() Boite.DialogResult = DialogResult.Cancel)
        Next
        Run(Sub()
                For Each F In Application.OpenForms.Cast(Of Form)().ToList()
                    Try
                        F.Dispose()
                    Catch
                    End Try
                Next
            End Sub)
    End Sub
End Module
