Namespace AppImages
    ''' <summary>
    ''' GeneratedCode marks this module as tool output. DebuggerNonUserCode makes the debugger step
    ''' over its members. HideModuleName keeps the module name out of IntelliSense, so the
    ''' properties appear directly under AppImages.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module ImageResources
        ''' <summary>
        ''' Stays Nothing until ImageManager is first read. Every lookup in this module goes through
        ''' it.
        ''' </summary>
        Private resourceMan As Global.System.Resources.ResourceManager
        ''' <summary>
        ''' Nothing by default. When the culture passed to ResourceManager is Nothing, each lookup
        ''' uses the calling thread's CurrentUICulture.
        ''' </summary>
        Private resourceCulture As Global.System.Globalization.CultureInfo
#Region "Resource Manager Property"
        ''' <summary>
        '''   Returns the cached ResourceManager instance used by this class.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend ReadOnly Property ImageManager() As Global.System.Resources.ResourceManager
            Get
                ' The manager is built on the first read of ImageManager and reused afterwards, so
                ' nothing is loaded until some property below is touched.
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    ' The base name comes from StringDecoder.Decode(0) and is paired with this
                    ' module's own assembly, so every entry below must be embedded in this same
                    ' assembly under that base name. If no matching resource set is found, the
                    ' first GetObject or GetString call throws MissingManifestResourceException
                    ' instead of returning Nothing.
                    Dim temp As New Global.System.Resources.ResourceManager(StringDecoding.StringDecoder.Decode(0), GetType(ImageResources).Assembly)
                    ' The field is assigned only from the finished local, so it never refers to a
                    ' manager whose constructor did not complete.
                    resourceMan = temp
                End If
                ' Every property below reads through this getter, so once the field is set they
                ' all share the same ResourceManager.
                Return resourceMan
            End Get
        End Property
#End Region
#Region "Culture Property"
        ''' <summary>
        '''   Overrides the current thread's CurrentUICulture property for all
        '''   resource lookups using this strongly typed resource class.
        ''' </summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Property Culture() As Global.System.Globalization.CultureInfo
            Get
                ' Returns only what was last assigned here. It never reports the thread's UI
                ' culture, so Nothing means lookups follow the current thread.
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                ' This is a module-level field, so assigning it changes the culture for every
                ' later lookup from every caller on every thread. Assigning Nothing goes back to
                ' following each thread's CurrentUICulture. Lookups do not re-check the value; a
                ' change affects only reads that happen after it.
                resourceCulture = value
            End Set
        End Property
#End Region
#Region "Resource Properties"

        ''' <summary>
        ''' Returns an Icon, not a Bitmap. The entry must be stored as an icon, because the CType
        ''' below throws InvalidCastException for any other stored type.
        ''' </summary>
        Friend ReadOnly Property FileExplorerIcon() As System.Drawing.Icon
            Get
                ' GetObject returns Nothing when the name is absent from the resource set for the
                ' chosen culture and its fallbacks. In that case this property returns Nothing and
                ' does not throw.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(60), resourceCulture)
                ' CType on Nothing yields Nothing, so a missing entry reaches the caller as
                ' Nothing. A present entry of the wrong type throws here.
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        ''' <summary>
        ''' Every Bitmap property follows this same pattern. It looks the entry up by name and casts
        ''' with CType. It returns Nothing when the entry is absent and throws InvalidCastException
        ''' when the entry holds something other than a Bitmap.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set01() As System.Drawing.Bitmap
            Get
                ' The result is not kept anywhere in this module, so every read of the property
                ' performs a new lookup through ImageManager. A caller that uses the image
                ' repeatedly can keep its own reference instead of reading the property each time.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(114), resourceCulture)
                ' The cast type must match what the entry holds. Changing this property to return
                ' Image or Icon without changing the stored entry breaks every caller at run time,
                ' not at compile time.
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The Alt variant is a separate entry fetched by its own name. It shares no state with
        ''' Icon16x16Set01, and either one can be missing while the other still loads.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set01Alt() As System.Drawing.Bitmap
            Get
                ' When this property is the first one read, ImageManager is evaluated before the
                ' argument list, so Decode(0) runs and the manager is stored before Decode(136) is
                ' called for this entry's name. Later reads skip straight to Decode(136).
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(136), resourceCulture)
                ' The cast copies and converts nothing. It only checks the runtime type, so the
                ' caller gets the very object GetObject returned, or Nothing when the entry was
                ' absent.
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Friend limits this accessor to code in the same assembly. That is also the assembly
        ''' whose embedded resources ImageManager reads.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set02() As System.Drawing.Bitmap
            Get
                ' resourceCulture is read at the moment of this call. A Culture assignment made
                ' between two reads of this property can therefore make them come from different
                ' resource sets.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(160), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This Alt entry sits beside Icon16x16Set02, but nothing here checks that the two images
        ''' share a size or pixel format. A caller that swaps one for the other gets whatever was
        ''' stored.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set02Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(182), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon16x16Set04() As System.Drawing.Bitmap
            Get
                ' No Try block surrounds the lookup. Any exception GetObject raises, including
                ' MissingManifestResourceException when the base name matches no embedded set,
                ' reaches the caller of this property unchanged.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(206), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Bitmap derives from System.Drawing.Image, so this result can be passed wherever an Image
        ''' is expected without any conversion.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set04Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(228), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon16x16Set05() As System.Drawing.Bitmap
            Get
                ' A worked example of culture fallback: with Culture set to fr-CA, GetObject looks
                ' in the fr-CA set, then fr, then the neutral resources, and returns the first
                ' match it finds.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(252), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A culture-specific set need not contain every entry. When a satellite lacks this name,
        ''' the fallback still finds the neutral copy, so a partial translation does not leave this
        ''' image empty.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set05Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(274), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The getter keeps no state between calls. Both the Decode call and the GetObject lookup
        ''' run again on every read.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(298), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' ImageManager is read without a lock. If two threads make their first read at the same
        ''' moment, each can build a manager. The field then holds whichever assignment ran last,
        ''' and both managers were built by the same expression.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set10Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(320), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Declaration order has no effect on lookups. Each property resolves its entry only by the
        ''' name passed to GetObject.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set03() As System.Drawing.Bitmap
            Get
                ' If MissingManifestResourceException is raised here, resourceMan has already been
                ' assigned. Later reads reuse that manager and fail the same way rather than
                ' building a new one.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(344), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Set03 and Set03Alt are separate lookups. A caller that alternates between them pays for
        ''' a full lookup on each switch unless it keeps both references itself.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set03Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(364), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon16x16Set06() As System.Drawing.Bitmap
            Get
                ' The 16x16 in the name is not enforced. The Bitmap returned has whatever
                ' dimensions the stored image has.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(386), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Reading Width or Height on the result without a Nothing check raises
        ''' NullReferenceException in the caller when this entry is absent, away from the lookup
        ''' that actually found nothing.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set06Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(406), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' There is no setter, so this image cannot be replaced at run time through this module.
        ''' Changing it means changing the embedded resource.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(428), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Because the getter is typed as Bitmap, callers can use Bitmap-only members such as
        ''' GetPixel or MakeTransparent on the result without a further cast.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set07Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(448), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This module adds no cache of its own. Whether a repeated read does the loading work
        ''' again depends only on ResourceManager.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(470), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Set08Alt shares nothing with Set08 except ImageManager and resourceCulture. A Culture
        ''' change therefore affects both the same way at their next reads.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set08Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(490), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' While Culture is Nothing, two threads with different CurrentUICulture values that read
        ''' this property at the same time can each get the image from their own culture's set.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(512), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A property copied from this block must get a new Decode argument as well as a new name,
        ''' because the property name plays no part in choosing the entry.
        ''' </summary>
        Friend ReadOnly Property Icon16x16Set09Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(532), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The leading underscore is part of the property name only. Callers use it exactly as
        ''' written.
        ''' </summary>
        Friend ReadOnly Property _16x16_ICONS() As System.Drawing.Bitmap
            Get
                ' The getter writes no field. A read that throws here changes nothing that other
                ' properties depend on.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(554), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A separate entry from _16x16_ICONS. The trailing 1 selects a different resource name,
        ''' not a variant of the same object.
        ''' </summary>
        Friend ReadOnly Property _16x16_ICONS1() As System.Drawing.Bitmap
            Get
                ' All lookups go through the one ImageManager. A base name that matches no
                ' embedded set makes this and every other property in the module fail together,
                ' not one at a time.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(582), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The object is returned without cloning. Drawing on it through Graphics.FromImage changes
        ''' what any other holder of that same reference sees.
        ''' </summary>
        Friend ReadOnly Property _16x16_rs1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(612), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' _16x16_rs11 reads a different name from _16x16_rs1, since their Decode arguments differ.
        ''' The getter never tries one when the other is missing.
        ''' </summary>
        Friend ReadOnly Property _16x16_rs11() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(636), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 16px in the name is not checked. The Bitmap comes back at its stored size, so a
        ''' caller that needs the real dimensions should read its Size.
        ''' </summary>
        Friend ReadOnly Property Add_Folder_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(662), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This getter has no fallback to Add_Folder_16px. If its own entry is absent it returns
        ''' Nothing, even when the unsuffixed entry loads.
        ''' </summary>
        Friend ReadOnly Property Add_Folder_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(696), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 30px accessor is a third, independent entry. Nothing in this module scales a 16px
        ''' image up or derives one size from another.
        ''' </summary>
        Friend ReadOnly Property Add_Folder_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(732), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' ImageManager is a property, not a field, so each reference to it runs the
        ''' ReferenceEquals check first. After the first read, that check only hands back the stored
        ''' manager.
        ''' </summary>
        Friend ReadOnly Property AddNew_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(766), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' AddNew_16px and AddNew_16px1 both pass resourceCulture. A single Culture assignment
        ''' switches both of them at their next reads.
        ''' </summary>
        Friend ReadOnly Property AddNew_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(792), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The result is typed as Bitmap at compile time, so callers get compile-time checks for
        ''' Bitmap members. A wrong stored type shows up only when this getter runs.
        ''' </summary>
        Friend ReadOnly Property Administrative_Tools_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(820), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Lookups go by name only, so renaming this property does not change which entry is read.
        ''' Changing the Decode argument does.
        ''' </summary>
        Friend ReadOnly Property ArcIcon() As System.Drawing.Bitmap
            Get
                ' The culture argument is the shared module field. A Culture value set by any part
                ' of the program also changes which set this image is read from.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(874), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' If this Alt entry exists only in a culture-specific set and not in the neutral one,
        ''' reads under that culture succeed while reads under other cultures return Nothing.
        ''' </summary>
        Friend ReadOnly Property ArcIconAlt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(886), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Archive has four accessors here, two marked 16px and two marked 30px, each with its own
        ''' Decode argument. None of them falls back to another when its entry is missing.
        ''' </summary>
        Friend ReadOnly Property Archive_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(900), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Reading this accessor does nothing for Archive_16px. Each getter makes its own GetObject
        ''' call.
        ''' </summary>
        Friend ReadOnly Property Archive_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(928), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Nothing in this getter resizes the stored image to 30 pixels. A caller that needs an
        ''' exact size must scale the Bitmap itself.
        ''' </summary>
        Friend ReadOnly Property Archive_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(958), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The result is a Bitmap, so assigning it to an Icon-typed variable fails to compile. That
        ''' catches mix-ups with the Icon-typed properties before run time.
        ''' </summary>
        Friend ReadOnly Property Archive_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(986), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' An exception from GetObject here is not wrapped, so its message comes from
        ''' ResourceManager and does not name this property. The call stack is what shows which
        ''' accessor failed.
        ''' </summary>
        Friend ReadOnly Property Attribute_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1016), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The getter takes no parameters, so it asks for the same name on every call. Only
        ''' resourceCulture and, when that is Nothing, the thread's CurrentUICulture can change the
        ''' outcome.
        ''' </summary>
        Friend ReadOnly Property Attribute_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1048), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A worked example: with Culture as Nothing and the thread's CurrentUICulture set to
        ''' de-AT, the lookup tries de-AT, then de, then the neutral resources before returning
        ''' Nothing.
        ''' </summary>
        Friend ReadOnly Property AudioFile_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1082), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' While Culture is Nothing, another thread's culture has no effect on this call. The
        ''' culture of the calling thread is the one used.
        ''' </summary>
        Friend ReadOnly Property AudioFile_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1114), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Back_16px and Forward_16px are not linked in code. Each is looked up separately, and
        ''' neither is produced by flipping the other.
        ''' </summary>
        Friend ReadOnly Property Back_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1148), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Back_16px1 passes a different Decode argument from Back_16px. A missing entry for one
        ''' leaves the other unaffected.
        ''' </summary>
        Friend ReadOnly Property Back_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1170), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The Bitmap returned wraps a GDI+ image. The getter does not dispose it, and nothing in
        ''' this module records who is responsible for doing so.
        ''' </summary>
        Friend ReadOnly Property Booklet_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1194), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Changing Culture mid-session changes this image only at its next read. Images already
        ''' handed out keep whatever was loaded before.
        ''' </summary>
        Friend ReadOnly Property Booklet_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1222), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Box_16px and Open_Box_16px are separate entries with separate Decode arguments. Reading
        ''' one never reads the other.
        ''' </summary>
        Friend ReadOnly Property Box_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1252), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Follows the same lookup and cast rule as the other Bitmap properties. A missing entry
        ''' returns Nothing, so callers that assign it straight to a control get an empty image
        ''' rather than an exception.
        ''' </summary>
        Friend ReadOnly Property CalcIcon() As System.Drawing.Bitmap
            Get
                ' CalcIcon and Calculator_16px do not call each other. A missing CalcIcon entry is
                ' not covered by Calculator_16px.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1272), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Each read makes exactly one GetObject call and no other resource access. Its cost is one
        ''' name lookup plus whatever the manager spends loading the object.
        ''' </summary>
        Friend ReadOnly Property Calculator_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1284), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The Cancel group has four accessors, 16px, 16px1, 30px and 30px1. Each pairs its own
        ''' Decode argument with the same Bitmap cast.
        ''' </summary>
        Friend ReadOnly Property Cancel_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1318), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Cancel_16px1 returns Nothing by itself when its entry is absent. It does not substitute
        ''' Cancel_16px.
        ''' </summary>
        Friend ReadOnly Property Cancel_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1344), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' No size check is made here. An entry under a 30px name with a different stored size
        ''' still loads without error.
        ''' </summary>
        Friend ReadOnly Property Cancel_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1372), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This property has the same return type as the other three Cancel accessors. Any of the
        ''' four compiles wherever a Bitmap is expected, so picking the wrong one shows only in what
        ''' is displayed.
        ''' </summary>
        Friend ReadOnly Property Cancel_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1398), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' CharMap has no numbered or suffixed partner in this module. When its entry is missing,
        ''' no other property here supplies a replacement.
        ''' </summary>
        Friend ReadOnly Property CharMap() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1426), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Checked and Checkmark are two distinct groups of four accessors each. Their names are
        ''' close, but each of the eight reads its own entry.
        ''' </summary>
        Friend ReadOnly Property Checked_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1444), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' When a 1-suffixed entry and its unsuffixed partner both exist, nothing here says which
        ''' one to prefer. The choice rests entirely with the caller.
        ''' </summary>
        Friend ReadOnly Property Checked_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1472), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' While Culture is Nothing, reading Checked_30px on two threads with different
        ''' CurrentUICulture values can return images from two different resource sets.
        ''' </summary>
        Friend ReadOnly Property Checked_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1502), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Apart from the local obj, the getter allocates nothing of its own. Any memory for the
        ''' image is whatever GetObject produced.
        ''' </summary>
        Friend ReadOnly Property Checked_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1530), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Checkmark_16px shares no lookup with Checked_16px. Both are Bitmap, so passing one where
        ''' the other is meant compiles, and the mix-up shows only on screen.
        ''' </summary>
        Friend ReadOnly Property Checkmark_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1560), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Only this accessor reads its entry. Translating it in a satellite set changes this image
        ''' without touching Checkmark_16px.
        ''' </summary>
        Friend ReadOnly Property Checkmark_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1592), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A failing lookup throws at the read, not at program start. ImageManager is built lazily,
        ''' and nothing in this module preloads any entry.
        ''' </summary>
        Friend ReadOnly Property Checkmark_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1626), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This is the last of the four Checkmark accessors. Like the other three, it needs its
        ''' entry stored as a Bitmap, because the next line casts to that type.
        ''' </summary>
        Friend ReadOnly Property Checkmark_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1658), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor has no size-marked or numbered partner here. A missing entry makes it
        ''' return Nothing, with no alternative in this module.
        ''' </summary>
        Friend ReadOnly Property Clean() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1692), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Collapse_Arrow_16px and Expand_Arrow_16px are not linked. This getter does not rotate
        ''' one image to produce the other.
        ''' </summary>
        Friend ReadOnly Property Collapse_Arrow_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1706), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed partner is looked up with its own Decode argument. Its presence or
        ''' absence has no bearing on Collapse_Arrow_16px.
        ''' </summary>
        Friend ReadOnly Property Collapse_Arrow_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1748), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This property and Console_16px have separate Decode arguments. Neither returns the
        ''' other's image when its own is missing.
        ''' </summary>
        Friend ReadOnly Property CommandPrompt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1792), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' There is no Nothing check between the two statements, because CType already passes
        ''' Nothing through unchanged.
        ''' </summary>
        Friend ReadOnly Property Console_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1822), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Copy has four accessors, two 16px and two 30px. Each read is a fresh GetObject call for
        ''' its own name.
        ''' </summary>
        Friend ReadOnly Property Copy_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1850), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A caller that keeps the reference from Copy_16px1 keeps the object it was given. A later
        ''' Culture change alters only what later reads return.
        ''' </summary>
        Friend ReadOnly Property Copy_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1872), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 30px accessors never derive from their 16px partners. Each size must exist as its
        ''' own entry.
        ''' </summary>
        Friend ReadOnly Property Copy_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1896), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This getter takes the same path as Copy_30px: ImageManager first, then Decode, then
        ''' GetObject, then the cast.
        ''' </summary>
        Friend ReadOnly Property Copy_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1918), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The lower-case name is used as written. VB identifiers are not case sensitive, so a
        ''' second property named Custom could not be declared in this module.
        ''' </summary>
        Friend ReadOnly Property custom() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1942), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' custom1 is its own entry and is not built from custom. Either one can be absent while
        ''' the other loads.
        ''' </summary>
        Friend ReadOnly Property custom1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1958), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Delete has four accessors, and Delete_File adds two more. All six read separate entries,
        ''' and none of them calls another.
        ''' </summary>
        Friend ReadOnly Property Delete_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(1976), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' If the neutral resources lack this entry and no culture set supplies it, the read
        ''' returns Nothing rather than throwing. The manager itself still works for every other
        ''' name.
        ''' </summary>
        Friend ReadOnly Property Delete_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2002), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 30px accessor follows the same cast rule as Delete_16px. A stored image of another
        ''' type fails only this property and leaves the rest of the Delete group working.
        ''' </summary>
        Friend ReadOnly Property Delete_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2030), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The getter returns whatever GetObject produced for this name. It never combines or edits
        ''' images from the other Delete accessors.
        ''' </summary>
        Friend ReadOnly Property Delete_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2056), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Delete_File_16px is a different entry from Delete_16px, with a different Decode
        ''' argument. Choosing between them is left to calling code.
        ''' </summary>
        Friend ReadOnly Property Delete_File_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2084), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed Delete_File accessor gets resourceCulture like every other getter. No
        ''' accessor in this module uses a culture of its own.
        ''' </summary>
        Friend ReadOnly Property Delete_File_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2120), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor has no 1-suffixed partner here. Callers that expect a pair for every image
        ''' will not find one for it.
        ''' </summary>
        Friend ReadOnly Property Diff_Files_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2158), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Document_16px and Document_16px1 do no work at construction time. The module holds no
        ''' instance state, and each value is fetched only when its property is read.
        ''' </summary>
        Friend ReadOnly Property Document_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2192), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' When this entry is missing, the result is Nothing regardless of whether Document_16px
        ''' loads.
        ''' </summary>
        Friend ReadOnly Property Document_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2222), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Edit_File_16px and EditFile_30px differ in more than size: the underscore differs too,
        ''' and each has its own Decode argument. Neither name is formed from the other.
        ''' </summary>
        Friend ReadOnly Property Edit_File_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2254), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' One read means one call to Decode(2286) and one GetObject. Nothing is kept for the next
        ''' read.
        ''' </summary>
        Friend ReadOnly Property Edit_File_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2286), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 30px entry under this name is independent of the Edit_File 16px pair declared just
        ''' above.
        ''' </summary>
        Friend ReadOnly Property EditFile_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2320), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Like the other 1-suffixed accessors, this one shares only ImageManager and
        ''' resourceCulture with its partner.
        ''' </summary>
        Friend ReadOnly Property EditFile_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2350), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Editor_16px is distinct from Edit_File_16px. Each property reads only its own name.
        ''' </summary>
        Friend ReadOnly Property Editor_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2382), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A missing Editor_16px1 entry returns Nothing here, without affecting any other accessor.
        ''' </summary>
        Friend ReadOnly Property Editor_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2408), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The getter does not validate the image after loading. A stored Bitmap of any size or
        ''' pixel format is returned as is.
        ''' </summary>
        Friend ReadOnly Property Engineering_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2436), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This 1-suffixed accessor is read with the same culture as every other property, so a
        ''' satellite set can replace it by name alone.
        ''' </summary>
        Friend ReadOnly Property Engineering_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2472), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Erase_16px and Delete_16px are separate accessors. Nothing in this module maps one
        ''' action to the other's image.
        ''' </summary>
        Friend ReadOnly Property Erase_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2510), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The shared manager means this lookup runs against the same resource sets as every other
        ''' property in the module.
        ''' </summary>
        Friend ReadOnly Property Erase_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2534), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Error has four accessors, 16px, 16px1, 30px and 30px1. Each is looked up by its own
        ''' Decode argument.
        ''' </summary>
        Friend ReadOnly Property Error_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2560), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Error_16px1 has no fallback to Error_16px. A caller that wants one must test for Nothing
        ''' and read the other itself.
        ''' </summary>
        Friend ReadOnly Property Error_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2584), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 30px in the name is not enforced. The stored image's real size comes back with the
        ''' Bitmap.
        ''' </summary>
        Friend ReadOnly Property Error_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2610), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This is the last of the four Error accessors. Its lookup and cast match the other three.
        ''' </summary>
        Friend ReadOnly Property Error_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2634), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The exe_16x16 entries come in plain and 1-suffixed pairs. Each is read independently and
        ''' can be absent on its own.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_01() As System.Drawing.Bitmap
            Get
                ' The exe_16x16 group has twenty accessors, ten plain and ten 1-suffixed. Reading
                ' the whole set costs twenty GetObject calls per pass, because nothing here caches
                ' them.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2660), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The culture passed here is the same field every other accessor uses. There is no culture
        ''' setting per group.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_011() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2688), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The number in the name is not used as an index anywhere. Code that builds a name from a
        ''' number cannot reach these accessors that way and must reference each property directly.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2718), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The getter has no side effect beyond possibly building ImageManager. Reading it just to
        ''' test for Nothing leaves the module unchanged apart from that.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2746), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This module offers no collection of the exe_16x16 images. A caller that needs them all
        ''' has to read each property and store the results itself.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2776), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A satellite set can hold its own version of just this entry. The other exe_16x16
        ''' accessors then keep falling back to the neutral resources.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_031() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2804), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exe_16x16_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2834), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Like every accessor in the group, this one returns Nothing for a missing entry, so a
        ''' loop over the group must expect gaps.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_041() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2862), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exe_16x16_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2892), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed entries pass resourceCulture just as the plain ones do. No part of this
        ''' module treats them differently.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_051() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2920), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exe_16x16_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2950), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' When the stored type is wrong for this entry, only this accessor throws. Its neighbours
        ''' in the group are unaffected.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_061() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(2978), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exe_16x16_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3008), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Each accessor in the group goes through ImageManager, so the first of them read in a run
        ''' is the one that builds the manager when nothing else has yet.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_071() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3036), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exe_16x16_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3066), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exe_16x16_081() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3094), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The plain and 1-suffixed accessors of a pair can both load, or either can be missing.
        ''' The code makes no promise about which.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3124), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exe_16x16_091() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3152), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property exe_16x16_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3182), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This is the last accessor of the exe_16x16 group. Its lookup and cast have the same
        ''' shape as the nineteen before it.
        ''' </summary>
        Friend ReadOnly Property exe_16x16_101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3210), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Expand_Arrow_16px is not derived from Collapse_Arrow_16px. Both entries must exist
        ''' separately.
        ''' </summary>
        Friend ReadOnly Property Expand_Arrow_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3240), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry here yields Nothing, while Expand_Arrow_16px may still load.
        ''' </summary>
        Friend ReadOnly Property Expand_Arrow_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3278), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' File_16px and File_16x16_01 are different entries with different Decode arguments.
        ''' Similar names do not share a lookup.
        ''' </summary>
        Friend ReadOnly Property File_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3318), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The result is passed on exactly as cast. This getter does no scaling, cloning or
        ''' checking.
        ''' </summary>
        Friend ReadOnly Property File_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3340), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Same pairing as the exe_16x16 group. Each File_16x16 property reads only its own entry.
        ''' </summary>
        Friend ReadOnly Property File_16x16_01() As System.Drawing.Bitmap
            Get
                ' The File_16x16 group has twenty accessors in ten pairs. Each read makes its own
                ' GetObject call, and nothing is cached between them.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3364), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This 1-suffixed accessor shares the module's culture field. A Culture change moves it
        ''' and its partner together at their next reads.
        ''' </summary>
        Friend ReadOnly Property File_16x16_011() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3394), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property File_16x16_02() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3426), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' If this entry is absent from every set on the fallback path, the property yields
        ''' Nothing, and the other File_16x16 accessors are unaffected.
        ''' </summary>
        Friend ReadOnly Property File_16x16_021() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3456), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property File_16x16_03() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3488), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The getter cannot be given a culture of its own. Only the module-level Culture, or the
        ''' thread's UI culture when that is Nothing, decides the set.
        ''' </summary>
        Friend ReadOnly Property File_16x16_031() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3518), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property File_16x16_04() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3550), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Like the rest of the group, the returned Bitmap is not disposed here. Who owns it is
        ''' left to the caller.
        ''' </summary>
        Friend ReadOnly Property File_16x16_041() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3580), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property File_16x16_05() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3612), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' One read calls Decode once and GetObject once. Nothing here keeps the decoded name.
        ''' </summary>
        Friend ReadOnly Property File_16x16_051() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3642), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property File_16x16_06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3674), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' An entry stored under this name as a type other than Bitmap fails only this accessor, at
        ''' the cast on the next line.
        ''' </summary>
        Friend ReadOnly Property File_16x16_061() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3704), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property File_16x16_07() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3736), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The numbering in the name carries no meaning for the code. It is simply part of the
        ''' identifier callers write.
        ''' </summary>
        Friend ReadOnly Property File_16x16_071() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3766), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property File_16x16_08() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3798), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The plain and 1-suffixed accessors of this pair are read independently, and either one
        ''' can return Nothing.
        ''' </summary>
        Friend ReadOnly Property File_16x16_081() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3828), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property File_16x16_09() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3860), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor adds nothing beyond the shared lookup pattern. It changes only when its
        ''' Decode argument or cast type changes.
        ''' </summary>
        Friend ReadOnly Property File_16x16_091() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3890), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property File_16x16_10() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3922), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This is the last of the twenty File_16x16 accessors. Its structure matches all the
        ''' others in the group.
        ''' </summary>
        Friend ReadOnly Property File_16x16_101() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3952), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' File_30px and File_16px are separate entries. No code here derives one size from the
        ''' other.
        ''' </summary>
        Friend ReadOnly Property File_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(3984), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 30px in the name is not enforced. The Bitmap keeps whatever size was stored.
        ''' </summary>
        Friend ReadOnly Property File_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4006), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Folder_Tree_16px and Tree_Structure_16px each read their own entry. Neither falls back
        ''' to the other.
        ''' </summary>
        Friend ReadOnly Property Folder_Tree_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4030), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry returns Nothing here even when Folder_Tree_16px loads.
        ''' </summary>
        Friend ReadOnly Property Folder_Tree_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4066), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Forward_16px is independent of Back_16px. Each has its own Decode argument and lookup.
        ''' </summary>
        Friend ReadOnly Property Forward_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4104), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This 1-suffixed accessor is resolved through the same culture path as its partner, so
        ''' both follow one Culture assignment.
        ''' </summary>
        Friend ReadOnly Property Forward_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4132), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Gadgets1 and Gadgets2 have no unsuffixed Gadgets partner in this module. Each reads its
        ''' own entry.
        ''' </summary>
        Friend ReadOnly Property Gadgets1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4162), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 2 in the name plays no part in the lookup. Only the Decode argument selects the
        ''' entry.
        ''' </summary>
        Friend ReadOnly Property Gadgets2() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4182), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' HelpIcon and Help_16px are separate accessors with separate Decode arguments. Neither
        ''' covers the other when its entry is missing.
        ''' </summary>
        Friend ReadOnly Property HelpIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4202), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' HelpIconAlt is read by its own name. A missing Alt entry returns Nothing while HelpIcon
        ''' may still load.
        ''' </summary>
        Friend ReadOnly Property HelpIconAlt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4210), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Handy is declared among the Help accessors. Where it is declared does not affect its
        ''' lookup.
        ''' </summary>
        Friend ReadOnly Property Handy() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4220), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed accessor is independent of Handy. Either can be absent on its own.
        ''' </summary>
        Friend ReadOnly Property Handy1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4234), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Help_16px is distinct from HelpIcon. Callers that want a fallback between them must code
        ''' it themselves.
        ''' </summary>
        Friend ReadOnly Property Help_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4250), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor returns Nothing when its entry is absent. It does not try Help_16px.
        ''' </summary>
        Friend ReadOnly Property Help_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4272), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The HorizontalRule accessors come as four separate entries: an Icon, its Alt, a Split
        ''' icon and its Alt. Each reads only its own name.
        ''' </summary>
        Friend ReadOnly Property HorizontalRuleIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4296), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The Alt accessor passes the same culture as HorizontalRuleIcon, so both switch together
        ''' when Culture changes.
        ''' </summary>
        Friend ReadOnly Property HorizontalRuleIconAlt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4306), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' HorizontalRuleSplitIcon is not produced from HorizontalRuleIcon. The two are stored and
        ''' loaded as separate entries.
        ''' </summary>
        Friend ReadOnly Property HorizontalRuleSplitIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4318), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A wrong stored type fails only this property, at its cast. The other three
        ''' HorizontalRule accessors keep working.
        ''' </summary>
        Friend ReadOnly Property HorizontalRuleSplitIconAlt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4330), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' HotspotIcon and HotspotIconAlt are read independently, and either may be absent while
        ''' the other loads.
        ''' </summary>
        Friend ReadOnly Property HotspotIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4344), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' As with every Alt accessor here, nothing checks that this image matches its partner in
        ''' size.
        ''' </summary>
        Friend ReadOnly Property HotspotIconAlt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4354), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' HTML_Filetype_16px returns a Bitmap regardless of its name. The type in the name has no
        ''' effect on the cast.
        ''' </summary>
        Friend ReadOnly Property HTML_Filetype_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4366), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed partner is looked up separately. A missing entry returns Nothing here
        ''' alone.
        ''' </summary>
        Friend ReadOnly Property HTML_Filetype_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4406), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The numeric suffix is part of the property name. The lookup uses only the Decode result,
        ''' not that number.
        ''' </summary>
        Friend ReadOnly Property Icon_16x16_1024() As System.Drawing.Bitmap
            Get
                ' The Icon_16x16 group has twenty-eight accessors, fourteen plain and fourteen
                ' 1-suffixed. Reading all of them costs twenty-eight GetObject calls, because no
                ' result is cached.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4448), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This 1-suffixed accessor reads its own entry. It neither falls back to Icon_16x16_1024
        ''' nor supplies a fallback for it.
        ''' </summary>
        Friend ReadOnly Property Icon_16x16_10241() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4482), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_128() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4518), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_1281() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4550), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 16 at the end of the name is not a size the code checks. The Bitmap returned has
        ''' whatever size was stored.
        ''' </summary>
        Friend ReadOnly Property Icon_16x16_16() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4584), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_161() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4614), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_20() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4646), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_201() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4676), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Like the rest of the group, this accessor returns its Bitmap without disposing or
        ''' copying it.
        ''' </summary>
        Friend ReadOnly Property Icon_16x16_22() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4708), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_221() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4738), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_24() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4770), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_241() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4800), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A satellite set can replace this one entry by name while the rest of the group falls
        ''' back to the neutral resources.
        ''' </summary>
        Friend ReadOnly Property Icon_16x16_256() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4832), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_2561() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4864), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_32() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4898), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_321() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4928), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This lookup uses resourceCulture at the moment of the call, so it reflects any Culture
        ''' assignment that came before.
        ''' </summary>
        Friend ReadOnly Property Icon_16x16_48() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4960), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_481() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(4990), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_512() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5022), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_5121() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5054), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' When this entry is missing, the property yields Nothing. Code that loops over the group
        ''' must allow for gaps.
        ''' </summary>
        Friend ReadOnly Property Icon_16x16_64() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5088), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_641() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5118), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_72() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5150), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_721() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5180), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The number in the name is not an argument to anything. Only the Decode value in the line
        ''' below selects the entry.
        ''' </summary>
        Friend ReadOnly Property Icon_16x16_80() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5212), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_801() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5242), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Icon_16x16_96() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5274), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This is the last of the twenty-eight Icon_16x16 accessors. Its lookup and cast are the
        ''' same as the others.
        ''' </summary>
        Friend ReadOnly Property Icon_16x16_961() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5304), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' ImageIcon06 and ImageFile_16px are separate entries. Similar names do not make one a
        ''' fallback for the other.
        ''' </summary>
        Friend ReadOnly Property ImageIcon06() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5336), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The Alt accessor is read with its own Decode argument and can be absent while
        ''' ImageIcon06 loads.
        ''' </summary>
        Friend ReadOnly Property ImageIcon06Alt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5356), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' ImageFile_16px returns a Bitmap, so it can be drawn or assigned as an Image without
        ''' conversion.
        ''' </summary>
        Friend ReadOnly Property ImageFile_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5378), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed accessor does not share its lookup with ImageFile_16px. Each is fetched
        ''' by its own name.
        ''' </summary>
        Friend ReadOnly Property ImageFile_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5410), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Invert_Selection_16px and Select_All_16px are independent. No accessor here combines or
        ''' alters images.
        ''' </summary>
        Friend ReadOnly Property Invert_Selection_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5444), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry returns Nothing here, however the plain Invert_Selection accessor fares.
        ''' </summary>
        Friend ReadOnly Property Invert_Selection_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5490), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Key_30px has no 16px partner in this module. Its 1-suffixed partner below is the only
        ''' related accessor.
        ''' </summary>
        Friend ReadOnly Property Key_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5538), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor follows the shared culture, so a Culture change takes effect at its next
        ''' read.
        ''' </summary>
        Friend ReadOnly Property Key_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5558), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Library_16px and Library_16px1 each make their own GetObject call. Neither result is
        ''' kept between reads.
        ''' </summary>
        Friend ReadOnly Property Library_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5580), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' If this entry is stored as something other than a Bitmap, only this accessor fails, at
        ''' the cast.
        ''' </summary>
        Friend ReadOnly Property Library_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5608), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This is the only String property in the module. GetString returns Nothing when the entry
        ''' is absent and throws InvalidOperationException when the entry exists but is not a
        ''' string.
        ''' </summary>
        Friend ReadOnly Property LicenseAgreement() As String
            Get
                ' The culture applies here as well, so a culture-specific resource set with this
                ' name is preferred over the neutral one. With Culture left as Nothing, the text
                ' shown follows the calling thread's CurrentUICulture.
                Return ImageManager.GetString(StringDecoding.StringDecoder.Decode(5638), resourceCulture)
            End Get
        End Property

        ''' <summary>
        ''' LiveFolder has four accessors, two 16px and two 30px. Each has its own Decode argument
        ''' and lookup.
        ''' </summary>
        Friend ReadOnly Property LiveFolder_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5674), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed accessor has no fallback to LiveFolder_16px. It returns Nothing when its
        ''' own entry is missing.
        ''' </summary>
        Friend ReadOnly Property LiveFolder_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5708), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 30px size is not checked. Whatever stored image exists under this name is returned.
        ''' </summary>
        Friend ReadOnly Property LiveFolder_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5744), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This is the last of the four LiveFolder accessors. Its shape matches the others in the
        ''' group.
        ''' </summary>
        Friend ReadOnly Property LiveFolder_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5778), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The lower-case name is used as written. Because VB ignores case, no other member named
        ''' Loading could be declared here.
        ''' </summary>
        Friend ReadOnly Property loading() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5814), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' loading1 is separate from loading. Either can be missing while the other loads.
        ''' </summary>
        Friend ReadOnly Property loading1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5832), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Magnify has no partner accessor in this module. A missing entry leaves callers with
        ''' Nothing and no alternative here.
        ''' </summary>
        Friend ReadOnly Property Magnify() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5852), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Maintenance_30px and its 1-suffixed partner are the only Maintenance accessors, and each
        ''' reads its own entry.
        ''' </summary>
        Friend ReadOnly Property Maintenance_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5870), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor follows the shared Culture like every other property, so it has no
        ''' language setting of its own.
        ''' </summary>
        Friend ReadOnly Property Maintenance_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5906), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' MergeFiles_16px has no 1-suffixed partner. It is the only accessor reading its entry.
        ''' </summary>
        Friend ReadOnly Property MergeFiles_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5944), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' MSTech returns a Bitmap, while MSTech1 and ZallaVan return Icon. The names are
        ''' alike but the types differ, so check the return type before using one in place of
        ''' another.
        ''' </summary>
        Friend ReadOnly Property MSTech() As System.Drawing.Bitmap
            Get
                ' This Bitmap and the Icon returned by the next property come from different
                ' entries. Neither property converts the other's image, so each needs its own
                ' stored resource.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5978), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Returns an Icon. The entry behind it must be stored as an icon, or the CType below
        ''' throws InvalidCastException.
        ''' </summary>
        Friend ReadOnly Property MSTech1() As System.Drawing.Icon
            Get
                ' This name is looked up on its own. A missing MSTech1 entry makes this property
                ' return Nothing even when MSTech and MSTech11 load.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(5994), resourceCulture)
                ' Icon does not derive from System.Drawing.Image, so this result cannot go where
                ' an Image is expected. Icon.ToBitmap gives a Bitmap when one is needed.
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        ''' <summary>
        ''' Returns a Bitmap, not an Icon, despite sitting between two similarly named Icon
        ''' properties.
        ''' </summary>
        Friend ReadOnly Property MSTech11() As System.Drawing.Bitmap
            Get
                ' This property is typed as Bitmap while the one before it is typed as Icon. Using
                ' one in place of the other changes the type, and code that requires an Icon or an
                ' Image fails to compile.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6012), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Returns an Icon. The CType below accepts only an icon entry, and a missing entry returns
        ''' Nothing.
        ''' </summary>
        Friend ReadOnly Property ZallaVan() As System.Drawing.Icon
            Get
                ' This is the third Icon-typed property in the module, after FileExplorerIcon and
                ' MSTech1. All other image properties here return Bitmap.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6032), resourceCulture)
                ' Because the return is an Icon, it can be assigned to a form's Icon property
                ' directly. It must be converted, for example with ToBitmap, before it can be used
                ' as an Image.
                Return CType(obj, System.Drawing.Icon)
            End Get
        End Property

        ''' <summary>
        ''' NoteIcon and NotePad are separate accessors with separate entries. Neither falls back to
        ''' the other.
        ''' </summary>
        Friend ReadOnly Property NoteIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6068), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The Alt accessor reads its own name and can be missing while NoteIcon loads.
        ''' </summary>
        Friend ReadOnly Property NoteIconAlt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6076), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The name_ex, name_ex_path and name01 properties each read their own entry. None is
        ''' derived from another.
        ''' </summary>
        Friend ReadOnly Property name_ex_01() As System.Drawing.Bitmap
            Get
                ' The six name accessors below are name_ex_01, name_ex_011, name_ex_path_01,
                ' name_ex_path_011, name01 and name011. Each makes one GetObject call per read.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6086), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed accessor passes the same culture as its partner, so both change together
        ''' after a Culture assignment.
        ''' </summary>
        Friend ReadOnly Property name_ex_011() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6110), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' name_ex_path_01 is not built from name_ex_01. The two only look alike by name.
        ''' </summary>
        Friend ReadOnly Property name_ex_path_01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6136), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry returns Nothing here, whatever name_ex_path_01 returns.
        ''' </summary>
        Friend ReadOnly Property name_ex_path_011() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6170), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' name01 and name_ex_01 have different Decode arguments, so the getters ask for different
        ''' names.
        ''' </summary>
        Friend ReadOnly Property name01() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6206), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This is the last of the six name accessors. Its lookup and cast match the rest.
        ''' </summary>
        Friend ReadOnly Property name011() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6222), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor has no numbered partner. A missing entry returns Nothing with no
        ''' alternative in the module.
        ''' </summary>
        Friend ReadOnly Property NotePad() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6240), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Ok_16px and Checked_16px are unrelated in code. Each reads its own entry.
        ''' </summary>
        Friend ReadOnly Property Ok_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6258), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed partner is independent. It returns Nothing on its own when absent.
        ''' </summary>
        Friend ReadOnly Property Ok_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6276), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' OnScreen has no partner accessor. Its result depends only on its entry and the culture
        ''' path.
        ''' </summary>
        Friend ReadOnly Property OnScreen() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6296), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Open_16px, Open_Archive_16px and Open_Box_16px are three different entries. None of them
        ''' is derived from another.
        ''' </summary>
        Friend ReadOnly Property Open_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6316), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor does not try Open_16px when its own entry is missing.
        ''' </summary>
        Friend ReadOnly Property Open_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6338), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Open_Archive_16px is separate from the Archive accessors. It reads its own name through
        ''' the shared manager.
        ''' </summary>
        Friend ReadOnly Property Open_Archive_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6362), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Open_Box_16px and Box_16px each need their own stored entry.
        ''' </summary>
        Friend ReadOnly Property Open_Box_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6400), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor has no partner here. A wrong stored type fails only this property.
        ''' </summary>
        Friend ReadOnly Property Paint() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6430), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Paste has six accessors in three pairs: plain, As_Text and Special. Each reads its own
        ''' entry.
        ''' </summary>
        Friend ReadOnly Property Paste_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6444), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This 1-suffixed accessor shares only ImageManager and resourceCulture with Paste_16px.
        ''' </summary>
        Friend ReadOnly Property Paste_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6468), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Paste_As_Text_16px is not derived from Paste_16px. Both must be stored.
        ''' </summary>
        Friend ReadOnly Property Paste_As_Text_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6494), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry returns Nothing here even when Paste_As_Text_16px loads.
        ''' </summary>
        Friend ReadOnly Property Paste_As_Text_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6534), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Paste_Special_16px is an independent entry with its own Decode argument.
        ''' </summary>
        Friend ReadOnly Property Paste_Special_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6576), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This is the last of the six Paste accessors. Its shape matches the other five.
        ''' </summary>
        Friend ReadOnly Property Paste_Special_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6616), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' PDF_16px returns a Bitmap, whatever the file type in its name suggests.
        ''' </summary>
        Friend ReadOnly Property PDF_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6658), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed partner is looked up independently and can be absent on its own.
        ''' </summary>
        Friend ReadOnly Property PDF_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6678), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Picture_16px and ImageFile_16px are separate entries. Neither is a fallback for the
        ''' other.
        ''' </summary>
        Friend ReadOnly Property Picture_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6700), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The same culture rules apply here as to Picture_16px, so both follow one Culture
        ''' assignment.
        ''' </summary>
        Friend ReadOnly Property Picture_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6728), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Pin_2_16px and Unpin_2_16px are separate entries. The getter does not alter one image to
        ''' make the other.
        ''' </summary>
        Friend ReadOnly Property Pin_2_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6758), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A missing 1-suffixed entry returns Nothing here alone.
        ''' </summary>
        Friend ReadOnly Property Pin_2_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6782), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Play_16px has no stop or pause counterpart in this module. Each media-named accessor
        ''' stands alone.
        ''' </summary>
        Friend ReadOnly Property Play_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6808), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed partner performs its own lookup every time it is read.
        ''' </summary>
        Friend ReadOnly Property Play_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6830), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor has no partner. Its result depends only on its own entry and the culture
        ''' path.
        ''' </summary>
        Friend ReadOnly Property PowerShell() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6854), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Print_16px and Print_16px1 each make one GetObject call per read, with nothing cached.
        ''' </summary>
        Friend ReadOnly Property Print_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6878), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' When the entry is absent this returns Nothing, without trying Print_16px.
        ''' </summary>
        Friend ReadOnly Property Print_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6902), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' QuickIcon and QuickIconAlt read separate entries and share only the manager and culture.
        ''' </summary>
        Friend ReadOnly Property QuickIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6928), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' No size check ties this Alt image to QuickIcon. The two may differ in size.
        ''' </summary>
        Friend ReadOnly Property QuickIconAlt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6942), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Radar_16px and its 1-suffixed partner are the only Radar accessors. Each reads its own
        ''' name.
        ''' </summary>
        Friend ReadOnly Property Radar_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6958), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor follows the shared Culture field like the rest of the module.
        ''' </summary>
        Friend ReadOnly Property Radar_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(6982), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Rec has no partner accessor. A missing entry leaves no alternative here.
        ''' </summary>
        Friend ReadOnly Property Rec() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7008), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Refresh_16px does not share a lookup with Synchronize_16px. Each reads its own entry.
        ''' </summary>
        Friend ReadOnly Property Refresh_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7018), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed partner returns Nothing on its own when absent.
        ''' </summary>
        Friend ReadOnly Property Refresh_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7046), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor has no partner. A wrong stored type fails only here, at the cast.
        ''' </summary>
        Friend ReadOnly Property Regedit() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7076), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Rename_16px and Rename_16px1 are looked up independently.
        ''' </summary>
        Friend ReadOnly Property Rename_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7094), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor uses the culture current at each read, so it can change after a Culture
        ''' assignment.
        ''' </summary>
        Friend ReadOnly Property Rename_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7120), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Resize_16px does not resize anything. It only returns the stored Bitmap as is.
        ''' </summary>
        Friend ReadOnly Property Resize_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7148), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed partner is a separate entry with its own Decode argument.
        ''' </summary>
        Friend ReadOnly Property Resize_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7174), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' RotateIcon returns the stored image without rotating it. Its Alt partner below is a
        ''' separate entry.
        ''' </summary>
        Friend ReadOnly Property RotateIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7202), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The Alt accessor may be missing while RotateIcon loads, and the reverse is also
        ''' possible.
        ''' </summary>
        Friend ReadOnly Property RotateIconAlt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7212), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Run_Command_16px has no 1-suffixed partner. It is the only accessor reading its entry.
        ''' </summary>
        Friend ReadOnly Property Run_Command_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7224), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Sand_30px and Sand_Watch_16px are separate groups with separate entries. Neither derives
        ''' from the other.
        ''' </summary>
        Friend ReadOnly Property Sand_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7260), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed accessor returns Nothing on its own when its entry is absent.
        ''' </summary>
        Friend ReadOnly Property Sand_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7282), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Sand_Watch_16px is read by its own name. The 30px Sand accessors do not affect it.
        ''' </summary>
        Friend ReadOnly Property Sand_Watch_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7306), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor follows the shared culture like its partner.
        ''' </summary>
        Friend ReadOnly Property Sand_Watch_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7340), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Save_All_16px and Save_All_16px1 each make one lookup per read, with nothing cached.
        ''' </summary>
        Friend ReadOnly Property Save_All_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7376), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A wrong stored type fails only this accessor, at its cast.
        ''' </summary>
        Friend ReadOnly Property Save_All_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7406), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Search_16px and Magnify are separate entries. Neither is a fallback for the other.
        ''' </summary>
        Friend ReadOnly Property Search_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7438), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed partner is looked up independently every time.
        ''' </summary>
        Friend ReadOnly Property Search_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7464), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Select_All_16px is independent of Invert_Selection_16px.
        ''' </summary>
        Friend ReadOnly Property Select_All_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7492), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry returns Nothing here alone.
        ''' </summary>
        Friend ReadOnly Property Select_All_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7526), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Settings has four accessors, two 16px and two 30px. Each reads its own entry.
        ''' </summary>
        Friend ReadOnly Property Settings_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7562), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed 16px accessor has no fallback to Settings_16px.
        ''' </summary>
        Friend ReadOnly Property Settings_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7592), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 30px size is not enforced. The stored image is returned at its real size.
        ''' </summary>
        Friend ReadOnly Property Settings_30px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7624), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This is the last of the four Settings accessors. Its shape matches the others.
        ''' </summary>
        Friend ReadOnly Property Settings_30px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7654), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor has no partner. Its result depends only on its entry and the culture path.
        ''' </summary>
        Friend ReadOnly Property Snipping() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7686), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Split_Files_16px and MergeFiles_16px are unrelated in code. Each reads its own name.
        ''' </summary>
        Friend ReadOnly Property Split_Files_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7706), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Synchronize_16px and its 1-suffixed partner are separate lookups.
        ''' </summary>
        Friend ReadOnly Property Synchronize_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7742), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor returns Nothing when its own entry is absent.
        ''' </summary>
        Friend ReadOnly Property Synchronize_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7778), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' SystemIcon returns a Bitmap despite the Icon in its name. Only FileExplorerIcon and the
        ''' two properties declared as Icon return Icon.
        ''' </summary>
        Friend ReadOnly Property SystemIcon() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7816), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The Alt accessor is read independently and can be absent while SystemIcon loads.
        ''' </summary>
        Friend ReadOnly Property SystemIconAlt() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7828), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor has no partner. A missing entry leaves callers with Nothing.
        ''' </summary>
        Friend ReadOnly Property TaskMgr() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7842), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Tree_Structure_16px is a separate entry from Folder_Tree_16px.
        ''' </summary>
        Friend ReadOnly Property Tree_Structure_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7860), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Unpin_2_16px has no 1-suffixed partner, unlike Pin_2_16px.
        ''' </summary>
        Friend ReadOnly Property Unpin_2_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7902), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Variable_16px has no partner. Its result depends only on its entry and the culture path.
        ''' </summary>
        Friend ReadOnly Property Variable_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7930), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' Video_Playlist_16px and VideoFile_16px are separate groups with separate entries.
        ''' </summary>
        Friend ReadOnly Property Video_Playlist_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(7960), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The 1-suffixed partner is looked up independently.
        ''' </summary>
        Friend ReadOnly Property Video_Playlist_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(8002), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' VideoFile_16px is not derived from Video_Playlist_16px. Both must be stored.
        ''' </summary>
        Friend ReadOnly Property VideoFile_16px() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(8046), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' A missing entry returns Nothing here alone.
        ''' </summary>
        Friend ReadOnly Property VideoFile_16px1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(8078), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor and the 1-suffixed one below read separate entries and share only the
        ''' manager and culture.
        ''' </summary>
        Friend ReadOnly Property Windows() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(8112), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' This accessor does not fall back to the unsuffixed one when its own entry is missing.
        ''' </summary>
        Friend ReadOnly Property Windows1() As System.Drawing.Bitmap
            Get
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(8130), resourceCulture)
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property

        ''' <summary>
        ''' The last accessor follows the same rules as the rest. Adding an entry means adding a
        ''' property with a matching Decode argument and the right cast type.
        ''' </summary>
        Friend ReadOnly Property WordPad() As System.Drawing.Bitmap
            Get
                ' This last accessor calls Decode(8150) and GetObject on every read, like all the
                ' others, and keeps nothing between reads.
                Dim obj As Object = ImageManager.GetObject(StringDecoding.StringDecoder.Decode(8150), resourceCulture)
                ' The cast here needs the entry stored as a Bitmap. Any other stored type throws
                ' InvalidCastException at this line.
                Return CType(obj, System.Drawing.Bitmap)
            End Get
        End Property
#End Region
    End Module
End Namespace
