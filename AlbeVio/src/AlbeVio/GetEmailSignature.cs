/*
 * Builds a workflow at run time that fills out_AutoSigHtml. The constructor registers expression
 * imports, references and the compiled expression root, then leaves tree building to
 * GetImplementation, which wraps the work in a TryCatch whose Catch and Finally put back the
 * process directory. Each listed file is downloaded under AutoSig and sorted by extension: a .html
 * file sets HtmlPath, so the last one listed wins, and every other file joins ImageAttachments.
 * After the HTML is read, each image name not preceded by a word character, dot or hyphen is
 * replaced, so src="logo.png" becomes src="data:image/png;base64, ...". Init gives every node it
 * wraps an id as the tree is built.
 */
using System;
using System.Collections.Generic;
using System.Activities;

namespace AlbeVio
{
    /// <summary>
    /// Workflow activity that lists every file in the "EmailSignature" storage bucket, downloads
    /// them into a local "AutoSig" folder, reads the one HTML file and swaps each image file name
    /// in it for an inline base64 data URI. It returns the result in out_AutoSigHtml and deletes
    /// the local folder. The activity tree is built in code by GetImplementation, and its VB
    /// expressions are evaluated through the compiled expression root set in the constructor.
    /// </summary>
    [System.ComponentModel.BrowsableAttribute(true)]
    [System.ComponentModel.CategoryAttribute("AlbeVio")]
    [System.ComponentModel.DisplayNameAttribute("GetEmailSignature")]
    [System.ComponentModel.DescriptionAttribute("UPTF000000B4eyI8SGVscExpbms+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8SW5pdGlhbFRvb2x0aXA+a19fQmFja2luZ0ZpZWxkIjpudWxsLCI8VG9vbHRpcD5rX19CYWNraW5nRmllbGQiOm51bGwsIjxWZXJzaW9uPmtfX0JhY2tpbmdGaWVsZCI6MX0=")]
    public class GetEmailSignature : System.Activities.Activity
    {
        // type: System.Activities.OutArgument<String>
        // direction: Out
        // required: False
        // custom type: False
        // is array: False
        [System.ComponentModel.CategoryAttribute("Output")]
        public OutArgument<String> out_AutoSigHtml
        {
            // Holds the raw HTML file text after the read step, then a rewritten copy after each
            // image substitution. It is only assigned once an HTML file has been downloaded and
            // read.
            get; set;
        }

        /// <summary>
        /// Order matters here: namespaces and references must be registered before the runtime
        /// builds the implementation, because the VB expression strings use unqualified names such
        /// as Path, File and Convert.
        /// </summary>
        public GetEmailSignature()
        {
            // These imports let expression text like "Path.Combine(...)" and
            // "File.ReadAllBytes(item)" resolve without full qualification. Removing System.IO or
            // System.Linq here would break the expressions that rely on them.
            System.Activities.Expressions.TextExpression.SetNamespacesForImplementation(this, new List<string>{
                "System.Activities",
                "System.Activities.Statements",
                "System.Activities.Expressions",
                "System.Activities.Validation",
                "System.Activities.XamlIntegration",
                "Microsoft.VisualBasic",
                "Microsoft.VisualBasic.Activities",
                "System",
                "System.Collections",
                "System.Collections.Generic",
                "System.Data",
                "System.Diagnostics",
                "System.Drawing",
                "System.IO",
                "System.Linq",
                "System.Net.Mail",
                "System.Xml",
                "System.Xml.Linq",
                "UiPath.Core",
                "UiPath.Core.Activities",
                "System.Windows.Markup",
                "UiPath.Core.Activities.Storage",
                "System.Collections.ObjectModel",
                "System.Reflection",
                "System.Runtime.InteropServices",
                "System.Activities.DynamicUpdate",
                "UiPath.Core.Activities.Orchestrator",
            });

            // Assemblies the VB expressions may bind against. UiPath.System.Activities supplies
            // the StorageFileInfo type used by the file-listing loop.
            System.Activities.Expressions.TextExpression.SetReferencesForImplementation(this, new List<System.Activities.Expressions.AssemblyReference>(){
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Activities") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("Microsoft.VisualBasic") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("mscorlib") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Data") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Drawing") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Core") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Xml") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Xml.Linq") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("PresentationFramework") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("WindowsBase") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("PresentationCore") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Xaml") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPath.System.Activities") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("UiPath.UiAutomation.Activities") },
                new System.Activities.Expressions.AssemblyReference() { AssemblyName = new System.Reflection.AssemblyName("System.Memory") },
            });

            // The lambda runs when the runtime asks for the implementation, not now. That is why
            // IdRefDictionary, which is assigned below, already exists by the time Init is called.
            this.Implementation = ()=>this.GetImplementation();
            // Expression text in the tree is matched against this precompiled expression root.
            // Editing an expression string here without regenerating the matching expression class
            // would leave the text and the compiled code out of step.
            System.Activities.Expressions.CompiledExpressionInvoker.SetCompiledExpressionRootForImplementation(this, new Namespace_7763.GetEmailSignature_Expressions(this));
            // Must exist before GetImplementation runs, since every Init call adds to it.
            IdRefDictionary = new System.Collections.Generic.Dictionary<object, string>();
        }
    
        /// <summary>
        /// Builds a fresh activity tree on each call.
        /// </summary>
        private System.Activities.Activity GetImplementation()
        {
            // The restore expressions in the catch and finally blocks look this variable up by its
            // name string. Renaming it here without changing those strings would break them.
            var currentDirectory = new System.Activities.Variable<System.String>
            {
                Name = "____currentDirectory____",
                Modifiers = System.Activities.VariableModifiers.None
            };

            // The saved directory lives in the outer Sequence, so it stays in scope for the
            // TryCatch's Catch and Finally handlers as well as for the Try.
            return new System.Activities.Statements.Sequence
            {
                Variables = 
                {
                    currentDirectory
                },
                Activities = 
                {
                    new System.Activities.Statements.TryCatch
                    {
                        // When the flag is set, the current directory is switched before any file
                        // work. The relative folder "AutoSig" then resolves under the content
                        // folder next to the assembly, not under wherever the process was started.
                        Try = new System.Activities.Statements.Sequence
                        {
                            Activities = 
                            {
                                new System.Activities.Statements.If
                                {
                                    // Both the save and the switch happen only under this flag. If
                                    // it is off, "AutoSig" and the downloaded paths resolve
                                    // against the process's existing current directory.
                                    Condition = new System.Activities.InArgument<System.Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>("__AlbeVio.GetEmailSignature__.CompilationFlags.EnableCurrentDirectoryWrapper")),
                                    Then = new System.Activities.Statements.Sequence
                                    {
                                        Activities = 
                                        {
                                            new System.Activities.Statements.Assign
                                            {
                                                // Keeps the original directory so the catch and
                                                // finally blocks can put it back. This must run
                                                // before the next Assign overwrites it.
                                                To = new System.Activities.OutArgument<System.String>(new System.Activities.Expressions.VariableReference<System.String>{ Variable = currentDirectory, DisplayName = "VariableReference<String>" }),
                                                Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("System.Environment.CurrentDirectory")),
                                                DisplayName = "Assign"
                                            },
                                            new System.Activities.Statements.Assign
                                            {
                                                To = new System.Activities.OutArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>("System.Environment.CurrentDirectory"){ DisplayName = "VisualBasicReference<String>" }),
                                                Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("System.IO.Path.Combine(new System.IO.FileInfo(System.Type.GetType(\"AlbeVio.GetEmailSignature, AlbeVio\").Assembly.Location).Directory.FullName, \"..\\..\\content\".Replace(\"\\\"C, System.IO.Path.DirectorySeparatorChar))")),
                                                DisplayName = "Assign"
                                            }
                                        },
                                        DisplayName = "Sequence"
                                    },
                                    Else = null,
                                    DisplayName = "If"
                                },
                                (System.Activities.Activity)Init(new System.Activities.Statements.Sequence
                                {
                                    Variables = 
                                    {
                                        new System.Activities.Variable<System.Collections.Generic.IEnumerable<UiPath.Core.Activities.Storage.StorageFileInfo>>
                                        {
                                            // The listing is taken from the bucket root with
                                            // Recursive set to true, so files in subfolders are
                                            // included. Each item's FileFullPath is later appended
                                            // under "AutoSig", which reproduces that subfolder
                                            // layout locally. The first Delete runs with
                                            // ContinueOnError, so a missing folder from an earlier
                                            // run does not stop the workflow. Whatever it removes
                                            // is gone before CreateDirectory makes a fresh, empty
                                            // folder.
                                            Name = "SignatureFiles",
                                            Modifiers = System.Activities.VariableModifiers.None
                                        },
                                        new System.Activities.Variable<System.String>
                                        {
                                            Name = "HtmlPath",
                                            Modifiers = System.Activities.VariableModifiers.None
                                        },
                                        new System.Activities.Variable<System.String>
                                        {
                                            Name = "Directory",
                                            Default = new System.Activities.Expressions.Literal<System.String>
                                            {
                                                Value = "AutoSig",
                                                DisplayName = "Literal<String>"
                                            },
                                            Modifiers = System.Activities.VariableModifiers.None
                                        },
                                        new System.Activities.Variable<System.Collections.Generic.List<System.String>>
                                        {
                                            Name = "ImageAttachments",
                                            Modifiers = System.Activities.VariableModifiers.None
                                        }
                                    },
                                    Activities = 
                                    {
                                        (System.Activities.Activity)Init(new UiPath.Core.Activities.Storage.ListStorageFiles
                                        {
                                            Filter = null,
                                            TimeoutMS = null,
                                            Directory = new System.Activities.InArgument<System.String>
                                            {
                                                Expression = new System.Activities.Expressions.Literal<System.String>
                                                {
                                                    Value = "\\",
                                                    DisplayName = "Literal<String>"
                                                }
                                            },
                                            DisplayName = "List Storage Files",
                                            Recursive = new System.Activities.InArgument<System.Boolean>
                                            {
                                                Expression = new System.Activities.Expressions.Literal<System.Boolean>
                                                {
                                                    Value = true,
                                                    DisplayName = "Literal<Boolean>"
                                                }
                                            },
                                            Result = new System.Activities.OutArgument<System.Collections.Generic.IEnumerable<UiPath.Core.Activities.Storage.StorageFileInfo>>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.Collections.Generic.IEnumerable<UiPath.Core.Activities.Storage.StorageFileInfo>>("SignatureFiles"){ DisplayName = "VisualBasicReference<IEnumerable<StorageFileInfo>>" }),
                                            StorageBucketName = new System.Activities.InArgument<System.String>
                                            {
                                                Expression = new System.Activities.Expressions.Literal<System.String>
                                                {
                                                    Value = "EmailSignature",
                                                    DisplayName = "Literal<String>"
                                                }
                                            },
                                            ContinueOnError = null,
                                            FolderPath = null
                                        }, "ListStorageFiles_1"),
                                        (System.Activities.Activity)Init(new UiPath.Core.Activities.Delete
                                        {
                                            ContinueOnError = new System.Activities.InArgument<System.Boolean>
                                            {
                                                Expression = new System.Activities.Expressions.Literal<System.Boolean>
                                                {
                                                    Value = true,
                                                    DisplayName = "Literal<Boolean>"
                                                }
                                            },
                                            Path = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("Directory")),
                                            ResourceFile = null,
                                            DisplayName = "Delete"
                                        }, "Delete_1"),
                                        (System.Activities.Activity)Init(new UiPath.Core.Activities.CreateDirectory
                                        {
                                            ContinueOnError = null,
                                            DisplayName = "Create Folder",
                                            Path = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("Directory")),
                                            Output = null
                                        }, "CreateDirectory_1"),
                                        (System.Activities.Activity)Init(new System.Activities.Statements.Assign
                                        {
                                            To = new System.Activities.OutArgument<System.Collections.Generic.List<System.String>>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.Collections.Generic.List<System.String>>("ImageAttachments"){ DisplayName = "VisualBasicReference<List<String>>" }),
                                            Value = new System.Activities.InArgument<System.Collections.Generic.List<System.String>>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Collections.Generic.List<System.String>>("New List(of string)")),
                                            DisplayName = "Assign"
                                        }, "Assign_1"),
                                        (System.Activities.Activity)Init(new UiPath.Core.Activities.ForEach<UiPath.Core.Activities.Storage.StorageFileInfo>
                                        {
                                            CurrentIndex = null,
                                            DisplayName = "For Each",
                                            Values = new System.Activities.InArgument<System.Collections.IEnumerable>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Collections.IEnumerable>("SignatureFiles")),
                                            Body = new System.Activities.ActivityAction<UiPath.Core.Activities.Storage.StorageFileInfo>
                                            {
                                                Argument = new System.Activities.DelegateInArgument<UiPath.Core.Activities.Storage.StorageFileInfo>
                                                {
                                                    Name = "item"
                                                },
                                                Handler = (System.Activities.Activity)Init(new System.Activities.Statements.Sequence
                                                {
                                                    Variables = 
                                                    {
                                                        new System.Activities.Variable<System.String>
                                                        {
                                                            // Filepath is "AutoSig" combined with the bucket
                                                            // path. For example, "logo.png" gives
                                                            // "AutoSig\logo.png". It stays relative until the
                                                            // later Select turns it into a full path.
                                                            Name = "Filepath",
                                                            Modifiers = System.Activities.VariableModifiers.None
                                                        }
                                                    },
                                                    Activities = 
                                                    {
                                                        (System.Activities.Activity)Init(new System.Activities.Statements.Assign
                                                        {
                                                            To = new System.Activities.OutArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>("Filepath"){ DisplayName = "VisualBasicReference<String>" }),
                                                            Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("Path.Combine(Directory, item.FileFullPath)")),
                                                            DisplayName = "Assign"
                                                        }, "Assign_4"),
                                                        (System.Activities.Activity)Init(new UiPath.Core.Activities.Storage.DownloadStorageFile
                                                        {
                                                            TimeoutMS = null,
                                                            Destination = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("Filepath")),
                                                            DisplayName = "Download Storage File",
                                                            Path = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("item.FileFullPath")),
                                                            StorageBucketName = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("item.StorageContainerName")),
                                                            ContinueOnError = null,
                                                            FolderPath = null,
                                                            Result = null
                                                        }, "DownloadStorageFile_1"),
                                                        (System.Activities.Activity)Init(new System.Activities.Statements.If
                                                        {
                                                            Condition = new System.Activities.InArgument<System.Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>("path.GetExtension(item.FileFullPath).ToLowerInvariant = \".html\"")),
                                                            Then = (System.Activities.Activity)Init(new System.Activities.Statements.Assign
                                                            {
                                                                To = new System.Activities.OutArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>("HtmlPath"){ DisplayName = "VisualBasicReference<String>" }),
                                                                Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("Filepath")),
                                                                DisplayName = "Assign"
                                                            }, "Assign_2"),
                                                            Else = (System.Activities.Activity)Init(new System.Activities.Statements.AddToCollection<System.String>
                                                            {
                                                                Collection = new System.Activities.InArgument<System.Collections.Generic.ICollection<System.String>>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Collections.Generic.ICollection<System.String>>("ImageAttachments")),
                                                                DisplayName = "Add To Collection",
                                                                Item = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("Filepath"))
                                                            }, "AddToCollection`1_1"),
                                                            DisplayName = "If"
                                                        }, "If_1")
                                                    },
                                                    DisplayName = "Body"
                                                }, "Sequence_1"),
                                                DisplayName = "ActivityAction`1"
                                            },
                                            Condition = null,
                                            MaxIterations = null
                                        }, "ForEach`1_1"),
                                        (System.Activities.Activity)Init(new System.Activities.Statements.Assign
                                        {
                                            To = new System.Activities.OutArgument<System.Collections.Generic.List<System.String>>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.Collections.Generic.List<System.String>>("ImageAttachments"){ DisplayName = "VisualBasicReference<List<String>>" }),
                                            Value = new System.Activities.InArgument<System.Collections.Generic.List<System.String>>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Collections.Generic.List<System.String>>("ImageAttachments.Select(Function(f) Path.GetFullPath(f)).ToList")),
                                            DisplayName = "Assign"
                                        }, "Assign_3"),
                                        (System.Activities.Activity)Init(new UiPath.Core.Activities.ReadTextFile
                                        {
                                            Content = new System.Activities.OutArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>("out_AutoSigHtml"){ DisplayName = "VisualBasicReference<String>" }),
                                            DisplayName = "Read Text File",
                                            FileName = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("htmlPath")),
                                            File = null,
                                            Encoding = null,
                                            ContinueOnError = null,
                                            Result = null
                                        }, "ReadTextFile_1"),
                                        (System.Activities.Activity)Init(new UiPath.Core.Activities.ForEach<System.String>
                                        {
                                            CurrentIndex = null,
                                            DisplayName = "For Each",
                                            Values = new System.Activities.InArgument<System.Collections.IEnumerable>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Collections.IEnumerable>("ImageAttachments")),
                                            Body = new System.Activities.ActivityAction<System.String>
                                            {
                                                Argument = new System.Activities.DelegateInArgument<System.String>
                                                {
                                                    Name = "item"
                                                },
                                                Handler = (System.Activities.Activity)Init(new System.Activities.Statements.Sequence
                                                {
                                                    Variables = 
                                                    {
                                                        new System.Activities.Variable<System.String>
                                                        {
                                                            // For each image, the file bytes are encoded as
                                                            // base64. Base64 grows the data by 4/3, so a
                                                            // 3000-byte image becomes 4000 characters of HTML.
                                                            Name = "ImageBase64",
                                                            Modifiers = System.Activities.VariableModifiers.None
                                                        },
                                                        new System.Activities.Variable<System.String>
                                                        {
                                                            Name = "NewSrc",
                                                            Modifiers = System.Activities.VariableModifiers.None
                                                        }
                                                    },
                                                    Activities = 
                                                    {
                                                        (System.Activities.Activity)Init(new System.Activities.Statements.Assign
                                                        {
                                                            To = new System.Activities.OutArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>("ImageBase64"){ DisplayName = "VisualBasicReference<String>" }),
                                                            Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("Convert.ToBase64String(File.ReadAllBytes(item))")),
                                                            DisplayName = "Assign"
                                                        }, "Assign_5"),
                                                        (System.Activities.Activity)Init(new System.Activities.Statements.Assign
                                                        {
                                                            To = new System.Activities.OutArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>("NewSrc"){ DisplayName = "VisualBasicReference<String>" }),
                                                            Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("\"data:image/\"+Path.GetExtension(item).Substring(1)+\";base64, \"+ImageBase64")),
                                                            DisplayName = "Assign"
                                                        }, "Assign_6"),
                                                        (System.Activities.Activity)Init(new System.Activities.Statements.Assign
                                                        {
                                                            To = new System.Activities.OutArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>("out_AutoSigHtml"){ DisplayName = "VisualBasicReference<String>" }),
                                                            Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("System.Text.RegularExpressions.Regex.Replace(out_AutoSigHtml, \"(?<![\\w.-])\"+System.Text.RegularExpressions.Regex.Escape(Path.GetFileName(item)), NewSrc)")),
                                                            DisplayName = "Assign"
                                                        }, "Assign_7")
                                                    },
                                                    DisplayName = "Body"
                                                }, "Sequence_3"),
                                                DisplayName = "ActivityAction`1"
                                            },
                                            Condition = null,
                                            MaxIterations = null
                                        }, "ForEach`1_2"),
                                        (System.Activities.Activity)Init(new UiPath.Core.Activities.Delete
                                        {
                                            ContinueOnError = new System.Activities.InArgument<System.Boolean>
                                            {
                                                Expression = new System.Activities.Expressions.Literal<System.Boolean>
                                                {
                                                    Value = true,
                                                    DisplayName = "Literal<Boolean>"
                                                }
                                            },
                                            Path = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("Directory")),
                                            ResourceFile = null,
                                            DisplayName = "Delete"
                                        }, "Delete_2")
                                    },
                                    DisplayName = "Sequence"
                                }, "Sequence_2")
                            },
                            DisplayName = "Sequence"
                        },
                        Catches = 
                        {
                            new System.Activities.Statements.Catch<System.Exception>
                            {
                                // Any exception from the Try body is handled here. After restoring
                                // the directory, the original exception is rethrown, so callers
                                // still see the failure. The final Delete inside the Try is
                                // skipped when an earlier step throws, so the "AutoSig" folder can
                                // be left on disk. The first Delete of the next run clears it.
                                Action = new System.Activities.ActivityAction<System.Exception>
                                {
                                    Handler = new System.Activities.Statements.Sequence
                                    {
                                        Activities = 
                                        {
                                            new System.Activities.Statements.If
                                            {
                                                // The directory is restored before Rethrow.
                                                // Otherwise the process would stay in the content
                                                // folder while the exception propagates to the
                                                // caller.
                                                Condition = new System.Activities.InArgument<System.Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>("__AlbeVio.GetEmailSignature__.CompilationFlags.EnableCurrentDirectoryWrapper")),
                                                Then = new System.Activities.Statements.Sequence
                                                {
                                                    Activities = 
                                                    {
                                                        new System.Activities.Statements.Assign
                                                        {
                                                            // Puts back the directory saved before the switch.
                                                            // If the flag were on but the saving Assign had not
                                                            // run, this would assign the variable's default
                                                            // instead.
                                                            To = new System.Activities.OutArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>("System.Environment.CurrentDirectory"){ DisplayName = "VisualBasicReference<String>" }),
                                                            Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("____currentDirectory____")),
                                                            DisplayName = "Assign"
                                                        }
                                                    },
                                                    DisplayName = "Sequence"
                                                },
                                                Else = null,
                                                DisplayName = "If"
                                            },
                                            new System.Activities.Statements.Rethrow
                                            {
                                                DisplayName = "Rethrow"
                                            }
                                        },
                                        DisplayName = "Sequence"
                                    },
                                    DisplayName = "ActivityAction`1"
                                }
                            }
                        },
                        Finally = new System.Activities.Statements.If
                        {
                            Condition = new System.Activities.InArgument<System.Boolean>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.Boolean>("__AlbeVio.GetEmailSignature__.CompilationFlags.EnableCurrentDirectoryWrapper")),
                            Then = new System.Activities.Statements.Sequence
                            {
                                Activities = 
                                {
                                    new System.Activities.Statements.Assign
                                    {
                                        // The Finally block also restores the directory after a
                                        // successful run, so later activities resolve relative
                                        // paths against the caller's original directory.
                                        To = new System.Activities.OutArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicReference<System.String>("System.Environment.CurrentDirectory"){ DisplayName = "VisualBasicReference<String>" }),
                                        Value = new System.Activities.InArgument<System.String>(new Microsoft.VisualBasic.Activities.VisualBasicValue<System.String>("____currentDirectory____")),
                                        DisplayName = "Assign"
                                    }
                                },
                                DisplayName = "Sequence"
                            },
                            Else = null,
                            DisplayName = "If"
                        },
                        DisplayName = "TryCatch"
                    }
                },
                DisplayName = "Sequence"
            };
        }

        /// <summary>
        /// Maps each activity object passed through Init to its id string. Dictionary.Add throws on
        /// a duplicate key, so the same node object must not go through Init twice. Each call to
        /// GetImplementation creates new nodes and adds new entries, so the dictionary grows if the
        /// tree is built more than once.
        /// </summary>
        internal System.Collections.Generic.Dictionary<object, string> IdRefDictionary { get; set; }

        /// <summary>
        /// Registers the node with its id and returns it unchanged, so it can be used inline inside
        /// the object initializers. The caller casts the result back to Activity.
        /// </summary>
        private object Init(object node, string idRef)
        {
            // Throws ArgumentException if this node is already registered, and
            // ArgumentNullException if node is null.
            IdRefDictionary.Add(node, idRef);
            // Returning the argument unchanged lets an Init call stand anywhere an Activity is
            // expected once it is cast. C# evaluates nested initializers before the enclosing
            // call, so inner nodes are added first: in the image loop, Assign_5, Assign_6 and
            // Assign_7 are registered before Sequence_3, and Sequence_3 before ForEach`1_2. Nodes
            // built without Init, such as the outer TryCatch, the If blocks around the directory
            // switch and the literals, get no entry.
            return node;
        }
    }
}
