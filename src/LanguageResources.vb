Imports System.Resources

' The translation tables of the languages that LookupText chooses from, each a hidden resource of
' its own class.
Friend NotInheritable Class p
    ''' <summary>
    ''' The manager takes the type's full name as its base name and reads the embedded resources of
    ''' that name from the type's assembly. Being Shared ReadOnly, it is created once, when the
    ''' class is first used. Nothing is loaded until the first lookup, so a missing table only fails
    ''' then. Each class below repeats this pattern with its own type and field name.
    ''' </summary>
    Friend Shared ReadOnly aocn As New ResourceManager(GetType(p))
End Class

Friend NotInheritable Class m
    Friend Shared ReadOnly xgc As New ResourceManager(GetType(m))
End Class

Friend NotInheritable Class l
    Friend Shared ReadOnly rbx As New ResourceManager(GetType(l))
End Class

Friend NotInheritable Class j
    Friend Shared ReadOnly lhb As New ResourceManager(GetType(j))
End Class

Friend NotInheritable Class n
    Friend Shared ReadOnly acrb As New ResourceManager(GetType(n))
End Class

Friend NotInheritable Class o
    Friend Shared ReadOnly aibx As New ResourceManager(GetType(o))
End Class

Friend NotInheritable Class q
    Friend Shared ReadOnly auxc As New ResourceManager(GetType(q))
End Class

Friend NotInheritable Class r
    Friend Shared ReadOnly bbib As New ResourceManager(GetType(r))
End Class

Friend NotInheritable Class t
    Friend Shared ReadOnly bnwa As New ResourceManager(GetType(t))
End Class

Friend NotInheritable Class u
    Friend Shared ReadOnly buso As New ResourceManager(GetType(u))
End Class

Friend NotInheritable Class h
    Friend Shared ReadOnly au As New ResourceManager(GetType(h))
End Class

Friend NotInheritable Class s
    Friend Shared ReadOnly bhsf As New ResourceManager(GetType(s))
End Class

Friend NotInheritable Class i
    Friend Shared ReadOnly ema As New ResourceManager(GetType(i))
End Class
