
Partial Public Class XLLModule
    Inherits AddinExpress.MSO.ADXXLLModule

    ''' <summary>
    ''' Category 1 holds function descriptors 1 to 3, and category 2 holds descriptors 4 to 31,
    ''' which is 28 functions. Each descriptor is added to exactly one category, so a new field must
    ''' also be added to one category's FunctionDescriptors in InitializeComponent.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionCategory1 As AddinExpress.MSO.ADXExcelFunctionCategory
    ''' <summary>
    ''' Named by StringPool key 1923, while category 1 uses key 183. InitializeComponent creates it
    ''' only after all of category 1's descriptors and parameters, and configures it right after
    ''' descriptor 3.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionCategory2 As AddinExpress.MSO.ADXExcelFunctionCategory
    ''' <summary>
    ''' IsThreadSafe and IsVolatile are read as CodeConstants.GetInt32(key) &lt;&gt; 0, so any
    ''' nonzero value means True. The keys go up by 4 and follow the descriptor number n:
    ''' thread-safe uses 2608 + 8n and volatile uses 2612 + 8n. For example, descriptor 4 reads 2640
    ''' and 2644, and descriptor 31 reads 2856 and 2860.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionDescriptor1 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    ''' <summary>
    ''' Named by key 14505 and described by key 1321. With nine parameters it has the most of any
    ''' descriptor, against three for descriptor 1, six for descriptor 3 and one each for
    ''' descriptors 4 to 31.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionDescriptor2 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    ''' <summary>
    ''' Named by key 14524, it is the last function of category 1.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionDescriptor3 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    ''' <summary>
    ''' From here the descriptors form trios, 4 to 6, 7 to 9 and so on up to 28 to 30. In each trio
    ''' the first two take a parameter with the same name key, while the third's parameter has a
    ''' name key that no other parameter uses.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionDescriptor4 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    ''' <summary>
    ''' Its parameter 20 copies both keys of parameter 19, description 98477 and name 95338, so
    ''' descriptors 4 and 5 show identical argument help.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionDescriptor5 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor6 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    ''' <summary>
    ''' Its parameter 22 shares name key 95599 with parameter 2 of descriptor 1 and with parameter
    ''' 23 of descriptor 8, but has its own description key 98761.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionDescriptor7 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor8 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor9 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor10 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor11 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor12 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor13 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor14 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor15 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    ''' <summary>
    ''' Descriptors 16 and 17 share both parameter keys, description 100326 and name 97604. The same
    ''' name key is also used by parameter 14.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionDescriptor16 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor17 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor18 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    ''' <summary>
    ''' Descriptors 19 and 20 likewise share description 100559 and name 97825, and parameter 15 has
    ''' the same name key.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionDescriptor19 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor20 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor21 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor22 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor23 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor24 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor25 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor26 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor27 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor28 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor29 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    Friend WithEvents AdxExcelFunctionDescriptor30 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    ''' <summary>
    ''' Named by key 14553, which sits beside the name keys 14476, 14505 and 14524 of descriptors 1
    ''' to 3 rather than among the lower keys of descriptors 4 to 30.
    ''' </summary>
    Friend WithEvents AdxExcelFunctionDescriptor31 As AddinExpress.MSO.ADXExcelFunctionDescriptor
    ''' <summary>
    ''' Each parameter descriptor object is added to only one function, even where two share
    ''' identical texts. Parameters 1 and 6 both read StringPool keys 95221 and 95338, so editing
    ''' that pool entry changes both functions.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor1 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Its name key 95599 is reused by parameters 22 and 23, which belong to descriptors 7 and 8.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor2 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Its name key 95774 is reused by parameters 25 and 26, which belong to descriptors 10 and 11.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor3 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Parameters 4 to 12 belong to descriptor 2, so that function has nine parameters, added in
    ''' numeric order.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor4 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor5 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor6 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Its name key 96199 is reused by parameters 28 and 29, which belong to descriptors 13 and 14.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor7 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor8 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor9 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor10 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor11 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Last of descriptor 2's nine parameters, named by key 97281 and described by key 97147.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor12 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Parameters 13 to 18 belong to descriptor 3, so that function has six parameters.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor13 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor14 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor15 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Parameters 16, 17 and 18 lend their name keys 98012, 98287 and 98460 to the pairs 37 and 38,
    ''' 40 and 41, and 43 and 44.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor16 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor17 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor18 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' From parameter 19 on, parameter k is the only parameter of function descriptor k - 15. For
    ''' example, 19 goes with descriptor 4 and 46 goes with descriptor 31. In total, 3 + 9 + 6 + 28
    ''' = 46 parameters.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor19 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor20 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Named by key 98746, which no other parameter uses, as with the third function of each trio.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor21 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Parameter names are often reused across functions. Key 95338 names parameters 1, 6, 19, 20
    ''' and 46.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor22 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Shares name key 95599 with parameter 22 but takes a separate description, 98975.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor23 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor24 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor25 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor26 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor27 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Parameters 28 and 29 both take name key 96199, first used by parameter 7, with separate
    ''' descriptions 99595 and 99783.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor28 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor29 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor30 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor31 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' Has the same description 100326 and name 97604 as parameter 31, unlike most pairs, whose
    ''' descriptions differ.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor32 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor33 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor34 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor35 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor36 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor37 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor38 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' The parameter of descriptor 24, the third of its trio, named by its own key 101265.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor39 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor40 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor41 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor42 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor43 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor44 As AddinExpress.MSO.ADXExcelParameterDescriptor
    Friend WithEvents AdxExcelParameterDescriptor45 As AddinExpress.MSO.ADXExcelParameterDescriptor
    ''' <summary>
    ''' This is the last field that InitializeComponent creates and configures before it sets
    ''' AddinName from key 14378.
    ''' </summary>
    Friend WithEvents AdxExcelParameterDescriptor46 As AddinExpress.MSO.ADXExcelParameterDescriptor

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.AdxExcelFunctionCategory1 = New AddinExpress.MSO.ADXExcelFunctionCategory(Me.components)
        Me.AdxExcelFunctionDescriptor1 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor1 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor2 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor3 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor2 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor4 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor5 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor6 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor7 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor8 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor9 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor10 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor11 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor12 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor3 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor13 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor14 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor15 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor16 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor17 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor18 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionCategory2 = New AddinExpress.MSO.ADXExcelFunctionCategory(Me.components)
        Me.AdxExcelFunctionDescriptor4 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor19 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor5 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor20 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor6 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor21 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor7 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor22 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor8 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor23 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor9 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor24 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor10 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor25 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor11 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor26 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor12 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor27 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor13 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor28 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor14 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor29 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor15 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor30 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor16 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor31 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor17 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor32 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor18 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor33 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor19 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor34 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor20 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor35 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor21 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor36 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor22 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor37 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor23 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor38 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor24 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor39 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor25 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor40 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor26 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor41 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor27 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor42 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor28 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor43 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor29 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor44 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor30 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor45 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        Me.AdxExcelFunctionDescriptor31 = New AddinExpress.MSO.ADXExcelFunctionDescriptor(Me.components)
        Me.AdxExcelParameterDescriptor46 = New AddinExpress.MSO.ADXExcelParameterDescriptor(Me.components)
        '
        'AdxExcelFunctionCategory1
        '
        Me.AdxExcelFunctionCategory1.CategoryName = StringPool.ReadString(183)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor1)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor2)
        Me.AdxExcelFunctionCategory1.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor3)
        '
        'AdxExcelFunctionDescriptor1
        '
        Me.AdxExcelFunctionDescriptor1.Description = StringPool.ReadString(95029)
        Me.AdxExcelFunctionDescriptor1.FunctionName = StringPool.ReadString(14476)
        Me.AdxExcelFunctionDescriptor1.IsThreadSafe = CodeConstants.GetInt32(2616) <> 0
        Me.AdxExcelFunctionDescriptor1.IsVolatile = CodeConstants.GetInt32(2620) <> 0
        Me.AdxExcelFunctionDescriptor1.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor1)
        Me.AdxExcelFunctionDescriptor1.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor2)
        Me.AdxExcelFunctionDescriptor1.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor3)
        Me.AdxExcelParameterDescriptor1.Description = StringPool.ReadString(95221)
        Me.AdxExcelParameterDescriptor1.ParameterName = StringPool.ReadString(95338)
        Me.AdxExcelParameterDescriptor2.Description = StringPool.ReadString(95353)
        Me.AdxExcelParameterDescriptor2.ParameterName = StringPool.ReadString(95599)
        Me.AdxExcelParameterDescriptor3.Description = StringPool.ReadString(95628)
        Me.AdxExcelParameterDescriptor3.ParameterName = StringPool.ReadString(95774)
        '
        'AdxExcelFunctionDescriptor2
        '
        Me.AdxExcelFunctionDescriptor2.Description = StringPool.ReadString(1321)
        Me.AdxExcelFunctionDescriptor2.FunctionName = StringPool.ReadString(14505)
        Me.AdxExcelFunctionDescriptor2.IsThreadSafe = CodeConstants.GetInt32(2624) <> 0
        Me.AdxExcelFunctionDescriptor2.IsVolatile = CodeConstants.GetInt32(2628) <> 0
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor4)
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor5)
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor6)
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor7)
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor8)
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor9)
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor10)
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor11)
        Me.AdxExcelFunctionDescriptor2.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor12)
        Me.AdxExcelParameterDescriptor4.Description = StringPool.ReadString(95797)
        Me.AdxExcelParameterDescriptor4.ParameterName = StringPool.ReadString(95886)
        Me.AdxExcelParameterDescriptor5.Description = StringPool.ReadString(95905)
        Me.AdxExcelParameterDescriptor5.ParameterName = StringPool.ReadString(96004)
        Me.AdxExcelParameterDescriptor6.Description = StringPool.ReadString(95221)
        Me.AdxExcelParameterDescriptor6.ParameterName = StringPool.ReadString(95338)
        Me.AdxExcelParameterDescriptor7.Description = StringPool.ReadString(96025)
        Me.AdxExcelParameterDescriptor7.ParameterName = StringPool.ReadString(96199)
        Me.AdxExcelParameterDescriptor8.Description = StringPool.ReadString(96220)
        Me.AdxExcelParameterDescriptor8.ParameterName = StringPool.ReadString(96366)
        Me.AdxExcelParameterDescriptor9.Description = StringPool.ReadString(96387)
        Me.AdxExcelParameterDescriptor9.ParameterName = StringPool.ReadString(96689)
        Me.AdxExcelParameterDescriptor10.Description = StringPool.ReadString(96720)
        Me.AdxExcelParameterDescriptor10.ParameterName = StringPool.ReadString(97030)
        Me.AdxExcelParameterDescriptor11.Description = StringPool.ReadString(97053)
        Me.AdxExcelParameterDescriptor11.ParameterName = StringPool.ReadString(97130)
        Me.AdxExcelParameterDescriptor12.Description = StringPool.ReadString(97147)
        Me.AdxExcelParameterDescriptor12.ParameterName = StringPool.ReadString(97281)
        '
        'AdxExcelFunctionDescriptor3
        '
        Me.AdxExcelFunctionDescriptor3.Description = StringPool.ReadString(1781)
        Me.AdxExcelFunctionDescriptor3.FunctionName = StringPool.ReadString(14524)
        Me.AdxExcelFunctionDescriptor3.IsThreadSafe = CodeConstants.GetInt32(2632) <> 0
        Me.AdxExcelFunctionDescriptor3.IsVolatile = CodeConstants.GetInt32(2636) <> 0
        Me.AdxExcelFunctionDescriptor3.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor13)
        Me.AdxExcelFunctionDescriptor3.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor14)
        Me.AdxExcelFunctionDescriptor3.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor15)
        Me.AdxExcelFunctionDescriptor3.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor16)
        Me.AdxExcelFunctionDescriptor3.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor17)
        Me.AdxExcelFunctionDescriptor3.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor18)
        Me.AdxExcelParameterDescriptor13.Description = StringPool.ReadString(97300)
        Me.AdxExcelParameterDescriptor13.ParameterName = StringPool.ReadString(97419)
        Me.AdxExcelParameterDescriptor14.Description = StringPool.ReadString(97436)
        Me.AdxExcelParameterDescriptor14.ParameterName = StringPool.ReadString(97604)
        Me.AdxExcelParameterDescriptor15.Description = StringPool.ReadString(97629)
        Me.AdxExcelParameterDescriptor15.ParameterName = StringPool.ReadString(97825)
        Me.AdxExcelParameterDescriptor16.Description = StringPool.ReadString(97850)
        Me.AdxExcelParameterDescriptor16.ParameterName = StringPool.ReadString(98012)
        Me.AdxExcelParameterDescriptor17.Description = StringPool.ReadString(98035)
        Me.AdxExcelParameterDescriptor17.ParameterName = StringPool.ReadString(98287)
        Me.AdxExcelParameterDescriptor18.Description = StringPool.ReadString(98314)
        Me.AdxExcelParameterDescriptor18.ParameterName = StringPool.ReadString(98460)
        '
        'AdxExcelFunctionCategory2
        '
        Me.AdxExcelFunctionCategory2.CategoryName = StringPool.ReadString(1923)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor4)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor5)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor6)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor7)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor8)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor9)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor10)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor11)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor12)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor13)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor14)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor15)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor16)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor17)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor18)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor19)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor20)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor21)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor22)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor23)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor24)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor25)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor26)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor27)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor28)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor29)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor30)
        Me.AdxExcelFunctionCategory2.FunctionDescriptors.Add(Me.AdxExcelFunctionDescriptor31)
        '
        'AdxExcelFunctionDescriptor4
        '
        Me.AdxExcelFunctionDescriptor4.Description = StringPool.ReadString(2639)
        Me.AdxExcelFunctionDescriptor4.FunctionName = StringPool.ReadString(2470)
        Me.AdxExcelFunctionDescriptor4.IsThreadSafe = CodeConstants.GetInt32(2640) <> 0
        Me.AdxExcelFunctionDescriptor4.IsVolatile = CodeConstants.GetInt32(2644) <> 0
        Me.AdxExcelFunctionDescriptor4.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor19)
        Me.AdxExcelParameterDescriptor19.Description = StringPool.ReadString(98477)
        Me.AdxExcelParameterDescriptor19.ParameterName = StringPool.ReadString(95338)
        '
        'AdxExcelFunctionDescriptor5
        '
        Me.AdxExcelFunctionDescriptor5.Description = StringPool.ReadString(5827)
        Me.AdxExcelFunctionDescriptor5.FunctionName = StringPool.ReadString(5658)
        Me.AdxExcelFunctionDescriptor5.IsThreadSafe = CodeConstants.GetInt32(2648) <> 0
        Me.AdxExcelFunctionDescriptor5.IsVolatile = CodeConstants.GetInt32(2652) <> 0
        Me.AdxExcelFunctionDescriptor5.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor20)
        Me.AdxExcelParameterDescriptor20.Description = StringPool.ReadString(98477)
        Me.AdxExcelParameterDescriptor20.ParameterName = StringPool.ReadString(95338)
        '
        'AdxExcelFunctionDescriptor6
        '
        Me.AdxExcelFunctionDescriptor6.Description = StringPool.ReadString(8993)
        Me.AdxExcelFunctionDescriptor6.FunctionName = StringPool.ReadString(8824)
        Me.AdxExcelFunctionDescriptor6.IsThreadSafe = CodeConstants.GetInt32(2656) <> 0
        Me.AdxExcelFunctionDescriptor6.IsVolatile = CodeConstants.GetInt32(2660) <> 0
        Me.AdxExcelFunctionDescriptor6.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor21)
        Me.AdxExcelParameterDescriptor21.Description = StringPool.ReadString(98633)
        Me.AdxExcelParameterDescriptor21.ParameterName = StringPool.ReadString(98746)
        '
        'AdxExcelFunctionDescriptor7
        '
        Me.AdxExcelFunctionDescriptor7.Description = StringPool.ReadString(2957)
        Me.AdxExcelFunctionDescriptor7.FunctionName = StringPool.ReadString(2760)
        Me.AdxExcelFunctionDescriptor7.IsThreadSafe = CodeConstants.GetInt32(2664) <> 0
        Me.AdxExcelFunctionDescriptor7.IsVolatile = CodeConstants.GetInt32(2668) <> 0
        Me.AdxExcelFunctionDescriptor7.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor22)
        Me.AdxExcelParameterDescriptor22.Description = StringPool.ReadString(98761)
        Me.AdxExcelParameterDescriptor22.ParameterName = StringPool.ReadString(95599)
        '
        'AdxExcelFunctionDescriptor8
        '
        Me.AdxExcelFunctionDescriptor8.Description = StringPool.ReadString(6139)
        Me.AdxExcelFunctionDescriptor8.FunctionName = StringPool.ReadString(5942)
        Me.AdxExcelFunctionDescriptor8.IsThreadSafe = CodeConstants.GetInt32(2672) <> 0
        Me.AdxExcelFunctionDescriptor8.IsVolatile = CodeConstants.GetInt32(2676) <> 0
        Me.AdxExcelFunctionDescriptor8.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor23)
        Me.AdxExcelParameterDescriptor23.Description = StringPool.ReadString(98975)
        Me.AdxExcelParameterDescriptor23.ParameterName = StringPool.ReadString(95599)
        '
        'AdxExcelFunctionDescriptor9
        '
        Me.AdxExcelFunctionDescriptor9.Description = StringPool.ReadString(9356)
        Me.AdxExcelFunctionDescriptor9.FunctionName = StringPool.ReadString(9159)
        Me.AdxExcelFunctionDescriptor9.IsThreadSafe = CodeConstants.GetInt32(2680) <> 0
        Me.AdxExcelFunctionDescriptor9.IsVolatile = CodeConstants.GetInt32(2684) <> 0
        Me.AdxExcelFunctionDescriptor9.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor24)
        Me.AdxExcelParameterDescriptor24.Description = StringPool.ReadString(99197)
        Me.AdxExcelParameterDescriptor24.ParameterName = StringPool.ReadString(99286)
        '
        'AdxExcelFunctionDescriptor10
        '
        Me.AdxExcelFunctionDescriptor10.Description = StringPool.ReadString(3274)
        Me.AdxExcelFunctionDescriptor10.FunctionName = StringPool.ReadString(3089)
        Me.AdxExcelFunctionDescriptor10.IsThreadSafe = CodeConstants.GetInt32(2688) <> 0
        Me.AdxExcelFunctionDescriptor10.IsVolatile = CodeConstants.GetInt32(2692) <> 0
        Me.AdxExcelFunctionDescriptor10.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor25)
        Me.AdxExcelParameterDescriptor25.Description = StringPool.ReadString(99315)
        Me.AdxExcelParameterDescriptor25.ParameterName = StringPool.ReadString(95774)
        '
        'AdxExcelFunctionDescriptor11
        '
        Me.AdxExcelFunctionDescriptor11.Description = StringPool.ReadString(6449)
        Me.AdxExcelFunctionDescriptor11.FunctionName = StringPool.ReadString(6264)
        Me.AdxExcelFunctionDescriptor11.IsThreadSafe = CodeConstants.GetInt32(2696) <> 0
        Me.AdxExcelFunctionDescriptor11.IsVolatile = CodeConstants.GetInt32(2700) <> 0
        Me.AdxExcelFunctionDescriptor11.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor26)
        Me.AdxExcelParameterDescriptor26.Description = StringPool.ReadString(99386)
        Me.AdxExcelParameterDescriptor26.ParameterName = StringPool.ReadString(95774)
        '
        'AdxExcelFunctionDescriptor12
        '
        Me.AdxExcelFunctionDescriptor12.Description = StringPool.ReadString(9695)
        Me.AdxExcelFunctionDescriptor12.FunctionName = StringPool.ReadString(9510)
        Me.AdxExcelFunctionDescriptor12.IsThreadSafe = CodeConstants.GetInt32(2704) <> 0
        Me.AdxExcelFunctionDescriptor12.IsVolatile = CodeConstants.GetInt32(2708) <> 0
        Me.AdxExcelFunctionDescriptor12.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor27)
        Me.AdxExcelParameterDescriptor27.Description = StringPool.ReadString(99495)
        Me.AdxExcelParameterDescriptor27.ParameterName = StringPool.ReadString(99572)
        '
        'AdxExcelFunctionDescriptor13
        '
        Me.AdxExcelFunctionDescriptor13.Description = StringPool.ReadString(3568)
        Me.AdxExcelFunctionDescriptor13.FunctionName = StringPool.ReadString(3387)
        Me.AdxExcelFunctionDescriptor13.IsThreadSafe = CodeConstants.GetInt32(2712) <> 0
        Me.AdxExcelFunctionDescriptor13.IsVolatile = CodeConstants.GetInt32(2716) <> 0
        Me.AdxExcelFunctionDescriptor13.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor28)
        Me.AdxExcelParameterDescriptor28.Description = StringPool.ReadString(99595)
        Me.AdxExcelParameterDescriptor28.ParameterName = StringPool.ReadString(96199)
        '
        'AdxExcelFunctionDescriptor14
        '
        Me.AdxExcelFunctionDescriptor14.Description = StringPool.ReadString(6737)
        Me.AdxExcelFunctionDescriptor14.FunctionName = StringPool.ReadString(6556)
        Me.AdxExcelFunctionDescriptor14.IsThreadSafe = CodeConstants.GetInt32(2720) <> 0
        Me.AdxExcelFunctionDescriptor14.IsVolatile = CodeConstants.GetInt32(2724) <> 0
        Me.AdxExcelFunctionDescriptor14.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor29)
        Me.AdxExcelParameterDescriptor29.Description = StringPool.ReadString(99783)
        Me.AdxExcelParameterDescriptor29.ParameterName = StringPool.ReadString(96199)
        '
        'AdxExcelFunctionDescriptor15
        '
        Me.AdxExcelFunctionDescriptor15.Description = StringPool.ReadString(10012)
        Me.AdxExcelFunctionDescriptor15.FunctionName = StringPool.ReadString(9831)
        Me.AdxExcelFunctionDescriptor15.IsThreadSafe = CodeConstants.GetInt32(2728) <> 0
        Me.AdxExcelFunctionDescriptor15.IsVolatile = CodeConstants.GetInt32(2732) <> 0
        Me.AdxExcelFunctionDescriptor15.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor30)
        Me.AdxExcelParameterDescriptor30.Description = StringPool.ReadString(100145)
        Me.AdxExcelParameterDescriptor30.ParameterName = StringPool.ReadString(100305)
        '
        'AdxExcelFunctionDescriptor16
        '
        Me.AdxExcelFunctionDescriptor16.Description = StringPool.ReadString(3874)
        Me.AdxExcelFunctionDescriptor16.FunctionName = StringPool.ReadString(3685)
        Me.AdxExcelFunctionDescriptor16.IsThreadSafe = CodeConstants.GetInt32(2736) <> 0
        Me.AdxExcelFunctionDescriptor16.IsVolatile = CodeConstants.GetInt32(2740) <> 0
        Me.AdxExcelFunctionDescriptor16.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor31)
        Me.AdxExcelParameterDescriptor31.Description = StringPool.ReadString(100326)
        Me.AdxExcelParameterDescriptor31.ParameterName = StringPool.ReadString(97604)
        '
        'AdxExcelFunctionDescriptor17
        '
        Me.AdxExcelFunctionDescriptor17.Description = StringPool.ReadString(7037)
        Me.AdxExcelFunctionDescriptor17.FunctionName = StringPool.ReadString(6848)
        Me.AdxExcelFunctionDescriptor17.IsThreadSafe = CodeConstants.GetInt32(2744) <> 0
        Me.AdxExcelFunctionDescriptor17.IsVolatile = CodeConstants.GetInt32(2748) <> 0
        Me.AdxExcelFunctionDescriptor17.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor32)
        Me.AdxExcelParameterDescriptor32.Description = StringPool.ReadString(100326)
        Me.AdxExcelParameterDescriptor32.ParameterName = StringPool.ReadString(97604)
        '
        'AdxExcelFunctionDescriptor18
        '
        Me.AdxExcelFunctionDescriptor18.Description = StringPool.ReadString(10345)
        Me.AdxExcelFunctionDescriptor18.FunctionName = StringPool.ReadString(10156)
        Me.AdxExcelFunctionDescriptor18.IsThreadSafe = CodeConstants.GetInt32(2752) <> 0
        Me.AdxExcelFunctionDescriptor18.IsVolatile = CodeConstants.GetInt32(2756) <> 0
        Me.AdxExcelFunctionDescriptor18.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor33)
        Me.AdxExcelParameterDescriptor33.Description = StringPool.ReadString(100441)
        Me.AdxExcelParameterDescriptor33.ParameterName = StringPool.ReadString(100534)
        '
        'AdxExcelFunctionDescriptor19
        '
        Me.AdxExcelFunctionDescriptor19.Description = StringPool.ReadString(4190)
        Me.AdxExcelFunctionDescriptor19.FunctionName = StringPool.ReadString(4001)
        Me.AdxExcelFunctionDescriptor19.IsThreadSafe = CodeConstants.GetInt32(2760) <> 0
        Me.AdxExcelFunctionDescriptor19.IsVolatile = CodeConstants.GetInt32(2764) <> 0
        Me.AdxExcelFunctionDescriptor19.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor34)
        Me.AdxExcelParameterDescriptor34.Description = StringPool.ReadString(100559)
        Me.AdxExcelParameterDescriptor34.ParameterName = StringPool.ReadString(97825)
        '
        'AdxExcelFunctionDescriptor20
        '
        Me.AdxExcelFunctionDescriptor20.Description = StringPool.ReadString(7347)
        Me.AdxExcelFunctionDescriptor20.FunctionName = StringPool.ReadString(7158)
        Me.AdxExcelFunctionDescriptor20.IsThreadSafe = CodeConstants.GetInt32(2768) <> 0
        Me.AdxExcelFunctionDescriptor20.IsVolatile = CodeConstants.GetInt32(2772) <> 0
        Me.AdxExcelFunctionDescriptor20.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor35)
        Me.AdxExcelParameterDescriptor35.Description = StringPool.ReadString(100559)
        Me.AdxExcelParameterDescriptor35.ParameterName = StringPool.ReadString(97825)
        '
        'AdxExcelFunctionDescriptor21
        '
        Me.AdxExcelFunctionDescriptor21.Description = StringPool.ReadString(10688)
        Me.AdxExcelFunctionDescriptor21.FunctionName = StringPool.ReadString(10499)
        Me.AdxExcelFunctionDescriptor21.IsThreadSafe = CodeConstants.GetInt32(2776) <> 0
        Me.AdxExcelFunctionDescriptor21.IsVolatile = CodeConstants.GetInt32(2780) <> 0
        Me.AdxExcelFunctionDescriptor21.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor36)
        Me.AdxExcelParameterDescriptor36.Description = StringPool.ReadString(100793)
        Me.AdxExcelParameterDescriptor36.ParameterName = StringPool.ReadString(100886)
        '
        'AdxExcelFunctionDescriptor22
        '
        Me.AdxExcelFunctionDescriptor22.Description = StringPool.ReadString(4502)
        Me.AdxExcelFunctionDescriptor22.FunctionName = StringPool.ReadString(4317)
        Me.AdxExcelFunctionDescriptor22.IsThreadSafe = CodeConstants.GetInt32(2784) <> 0
        Me.AdxExcelFunctionDescriptor22.IsVolatile = CodeConstants.GetInt32(2788) <> 0
        Me.AdxExcelFunctionDescriptor22.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor37)
        Me.AdxExcelParameterDescriptor37.Description = StringPool.ReadString(100911)
        Me.AdxExcelParameterDescriptor37.ParameterName = StringPool.ReadString(98012)
        '
        'AdxExcelFunctionDescriptor23
        '
        Me.AdxExcelFunctionDescriptor23.Description = StringPool.ReadString(7653)
        Me.AdxExcelFunctionDescriptor23.FunctionName = StringPool.ReadString(7468)
        Me.AdxExcelFunctionDescriptor23.IsThreadSafe = CodeConstants.GetInt32(2792) <> 0
        Me.AdxExcelFunctionDescriptor23.IsVolatile = CodeConstants.GetInt32(2796) <> 0
        Me.AdxExcelFunctionDescriptor23.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor38)
        Me.AdxExcelParameterDescriptor38.Description = StringPool.ReadString(101004)
        Me.AdxExcelParameterDescriptor38.ParameterName = StringPool.ReadString(98012)
        '
        'AdxExcelFunctionDescriptor24
        '
        Me.AdxExcelFunctionDescriptor24.Description = StringPool.ReadString(11027)
        Me.AdxExcelFunctionDescriptor24.FunctionName = StringPool.ReadString(10842)
        Me.AdxExcelFunctionDescriptor24.IsThreadSafe = CodeConstants.GetInt32(2800) <> 0
        Me.AdxExcelFunctionDescriptor24.IsVolatile = CodeConstants.GetInt32(2804) <> 0
        Me.AdxExcelFunctionDescriptor24.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor39)
        Me.AdxExcelParameterDescriptor39.Description = StringPool.ReadString(101168)
        Me.AdxExcelParameterDescriptor39.ParameterName = StringPool.ReadString(101265)
        '
        'AdxExcelFunctionDescriptor25
        '
        Me.AdxExcelFunctionDescriptor25.Description = StringPool.ReadString(4825)
        Me.AdxExcelFunctionDescriptor25.FunctionName = StringPool.ReadString(4632)
        Me.AdxExcelFunctionDescriptor25.IsThreadSafe = CodeConstants.GetInt32(2808) <> 0
        Me.AdxExcelFunctionDescriptor25.IsVolatile = CodeConstants.GetInt32(2812) <> 0
        Me.AdxExcelFunctionDescriptor25.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor40)
        Me.AdxExcelParameterDescriptor40.Description = StringPool.ReadString(101288)
        Me.AdxExcelParameterDescriptor40.ParameterName = StringPool.ReadString(98287)
        '
        'AdxExcelFunctionDescriptor26
        '
        Me.AdxExcelFunctionDescriptor26.Description = StringPool.ReadString(7969)
        Me.AdxExcelFunctionDescriptor26.FunctionName = StringPool.ReadString(7776)
        Me.AdxExcelFunctionDescriptor26.IsThreadSafe = CodeConstants.GetInt32(2816) <> 0
        Me.AdxExcelFunctionDescriptor26.IsVolatile = CodeConstants.GetInt32(2820) <> 0
        Me.AdxExcelFunctionDescriptor26.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor41)
        Me.AdxExcelParameterDescriptor41.Description = StringPool.ReadString(101405)
        Me.AdxExcelParameterDescriptor41.ParameterName = StringPool.ReadString(98287)
        '
        'AdxExcelFunctionDescriptor27
        '
        Me.AdxExcelFunctionDescriptor27.Description = StringPool.ReadString(11376)
        Me.AdxExcelFunctionDescriptor27.FunctionName = StringPool.ReadString(11183)
        Me.AdxExcelFunctionDescriptor27.IsThreadSafe = CodeConstants.GetInt32(2824) <> 0
        Me.AdxExcelFunctionDescriptor27.IsVolatile = CodeConstants.GetInt32(2828) <> 0
        Me.AdxExcelFunctionDescriptor27.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor42)
        Me.AdxExcelParameterDescriptor42.Description = StringPool.ReadString(101635)
        Me.AdxExcelParameterDescriptor42.ParameterName = StringPool.ReadString(101730)
        '
        'AdxExcelFunctionDescriptor28
        '
        Me.AdxExcelFunctionDescriptor28.Description = StringPool.ReadString(5130)
        Me.AdxExcelFunctionDescriptor28.FunctionName = StringPool.ReadString(4957)
        Me.AdxExcelFunctionDescriptor28.IsThreadSafe = CodeConstants.GetInt32(2832) <> 0
        Me.AdxExcelFunctionDescriptor28.IsVolatile = CodeConstants.GetInt32(2836) <> 0
        Me.AdxExcelFunctionDescriptor28.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor43)
        Me.AdxExcelParameterDescriptor43.Description = StringPool.ReadString(101757)
        Me.AdxExcelParameterDescriptor43.ParameterName = StringPool.ReadString(98460)
        '
        'AdxExcelFunctionDescriptor29
        '
        Me.AdxExcelFunctionDescriptor29.Description = StringPool.ReadString(8267)
        Me.AdxExcelFunctionDescriptor29.FunctionName = StringPool.ReadString(8094)
        Me.AdxExcelFunctionDescriptor29.IsThreadSafe = CodeConstants.GetInt32(2840) <> 0
        Me.AdxExcelFunctionDescriptor29.IsVolatile = CodeConstants.GetInt32(2844) <> 0
        Me.AdxExcelFunctionDescriptor29.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor44)
        Me.AdxExcelParameterDescriptor44.Description = StringPool.ReadString(101933)
        Me.AdxExcelParameterDescriptor44.ParameterName = StringPool.ReadString(98460)
        '
        'AdxExcelFunctionDescriptor30
        '
        Me.AdxExcelFunctionDescriptor30.Description = StringPool.ReadString(11707)
        Me.AdxExcelFunctionDescriptor30.FunctionName = StringPool.ReadString(11534)
        Me.AdxExcelFunctionDescriptor30.IsThreadSafe = CodeConstants.GetInt32(2848) <> 0
        Me.AdxExcelFunctionDescriptor30.IsVolatile = CodeConstants.GetInt32(2852) <> 0
        Me.AdxExcelFunctionDescriptor30.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor45)
        Me.AdxExcelParameterDescriptor45.Description = StringPool.ReadString(102177)
        Me.AdxExcelParameterDescriptor45.ParameterName = StringPool.ReadString(102345)
        '
        'AdxExcelFunctionDescriptor31
        '
        Me.AdxExcelFunctionDescriptor31.Description = StringPool.ReadString(12143)
        Me.AdxExcelFunctionDescriptor31.FunctionName = StringPool.ReadString(14553)
        Me.AdxExcelFunctionDescriptor31.IsThreadSafe = CodeConstants.GetInt32(2856) <> 0
        Me.AdxExcelFunctionDescriptor31.IsVolatile = CodeConstants.GetInt32(2860) <> 0
        Me.AdxExcelFunctionDescriptor31.ParameterDescriptors.Add(Me.AdxExcelParameterDescriptor46)
        Me.AdxExcelParameterDescriptor46.Description = StringPool.ReadString(102362)
        Me.AdxExcelParameterDescriptor46.ParameterName = StringPool.ReadString(95338)
        '
        'XLLModule
        '
        Me.AddinName = StringPool.ReadString(14378)
    End Sub
End Class
