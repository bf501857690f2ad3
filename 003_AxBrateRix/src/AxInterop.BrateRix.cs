namespace AxBrateRix
{
    [System.Windows.Forms.AxHost.ClsidAttribute("{279a748c-291d-4894-abb2-51fa402f7543}")]
    [System.ComponentModel.DefaultEvent("ListingFile")]
    [System.ComponentModel.DesignTimeVisible(true)]
    public class AxBrateRix : System.Windows.Forms.AxHost
    {
        /// <summary>
        /// Stays null until AttachInterfaces succeeds, which happens only after the control's
        /// handle is created. Every member below checks it first and throws
        /// InvalidActiveXStateException while it is null, for example when called from a
        /// constructor before the form is shown.
        /// </summary>
        private BrateRix.IBrateRix__0104 ocx = null;

        /// <summary>
        /// Receives COM events from the control and forwards them to the RaiseOn* methods. It is
        /// created in CreateSink and lives as long as the connection does.
        /// </summary>
        private AxBrateRixEventMulticaster eventMulticaster;

        /// <summary>
        /// Holds the connection-point registration made in CreateSink. DetachSink uses it to
        /// unsubscribe, and it is null if CreateSink failed.
        /// </summary>
        private System.Windows.Forms.AxHost.ConnectionPointCookie cookie;

        /// <summary>
        /// Backing delegates for the public events. The add and remove accessors are Synchronized,
        /// so they lock on this instance while they combine delegates.
        /// </summary>
        private _IBrateRixEvents_ListingFileEventHandler ListingFileEvent;

        private _IBrateRixEvents_ZippingFileEventHandler ZippingFileEvent;

        private _IBrateRixEvents_UnzippingFileEventHandler UnzippingFileEvent;

        private _IBrateRixEvents_DeletingFileEventHandler DeletingFileEvent;

        private _IBrateRixEvents_TestingFileEventHandler TestingFileEvent;

        private _IBrateRixEvents_RepairingFileEventHandler RepairingFileEvent;

        private _IBrateRixEvents_SkippingFileEventHandler SkippingFileEvent;

        private _IBrateRixEvents_ReplacingFileEventHandler ReplacingFileEvent;

        private _IBrateRixEvents_FileProgressEventHandler FileProgressEvent;

        private _IBrateRixEvents_IncorrectPasswordEventHandler IncorrectPasswordEvent;

        private _IBrateRixEvents_WarningEventHandler WarningEvent;

        private _IBrateRixEvents_RetrievingMemoryFileEventHandler RetrievingMemoryFileEvent;

        private _IBrateRixEvents_RetrievingBufferEventHandler RetrievingBufferEvent;

        private _IBrateRixEvents_ReturningBufferEventHandler ReturningBufferEvent;

        private _IBrateRixEvents_ReadingContentsTableEventHandler ReadingContentsTableEvent;

        private _IBrateRixEvents_WritingContentsTableEventHandler WritingContentsTableEvent;

        private _IBrateRixEvents_ProvideDiskEventHandler ProvideDiskEvent;

        private _IBrateRixEvents_OperationCompletedEventHandler OperationCompletedEvent;

        /// <summary>
        /// The GUID passed to the base constructor must match the ClsidAttribute on the class.
        /// AxHost uses it to create the COM control.
        /// </summary>
        public AxBrateRix() :
                base("279a748c-291d-4894-abb2-51fa402f7543")
        {
            // Lets the designer's About command call AboutBox, which in turn requires ocx to be
            // set.
            SetAboutBoxDelegate(new AboutBoxDelegate(AboutBox));
        }

        /// <summary>
        ///Имя файла Zip.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(2)]
        public virtual string ZipFileName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZipFileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ZipFileName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZipFileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ZipFileName = value;
            }
        }

        /// <summary>
        ///Исходная папка для операций.
        ///Папка должна существовать.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(3)]
        public virtual string SourceFolder
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SourceFolder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SourceFolder;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SourceFolder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SourceFolder = value;
            }
        }

        /// <summary>
        ///Папка назначения для операций извлечения.
        ///Папка должна существовать.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(4)]
        public virtual string DestinationFolder
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DestinationFolder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.DestinationFolder;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("DestinationFolder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.DestinationFolder = value;
            }
        }

        /// <summary>
        ///Имена файлов для обработки. Обратите внимание, что этот параметр взаимоисключающий с FilesToExclude - только одна из этих свойств может быть инициализирован.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        [System.Runtime.InteropServices.DispIdAttribute(6)]
        public virtual BrateRix.BrateRixList FilesToProcess
        {
            // Read-only: the list object is owned by the control and is edited in place instead of
            // being replaced.
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilesToProcess", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FilesToProcess;
            }
        }

        /// <summary>
        ///Имена файлов, которые не будут обработаны. Обратите внимание, что этот параметр взаимоисключающий с FilesToProcess - только одна из этих свойств может быть инициализирован.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        [System.Runtime.InteropServices.DispIdAttribute(7)]
        public virtual BrateRix.BrateRixList FilesToExclude
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("FilesToExclude", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.FilesToExclude;
            }
        }

        /// <summary>
        ///Устанавливает уровень сжатия.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(9)]
        public virtual short CompressionLevel
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CompressionLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CompressionLevel;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CompressionLevel", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CompressionLevel = value;
            }
        }

        /// <summary>
        ///Папка назначения по умолчанию для извлеченных файлов в SFX.
        ///Применяется только в том случае, если SfxStubProgram является EXE-файлом. Если последний является файлом BAT, который может использовать переменную среды %BZDESTFOLDER% для выполнения аналогичной функциональности.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(30)]
        public virtual string SfxDefaultDestinationFolder
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxDefaultDestinationFolder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SfxDefaultDestinationFolder;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxDefaultDestinationFolder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SfxDefaultDestinationFolder = value;
            }
        }

        /// <summary>
        ///Имя файла для использования, когда преобразование файлов Zip SFX. Если указанный файл не существует, программное обеспечение создаст один.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(31)]
        public virtual string SfxFileName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxFileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SfxFileName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxFileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SfxFileName = value;
            }
        }

        /// <summary>
        ///Путь и имя исполняемого файла, который будет работать после того, как SFX закончил процесс распаковки.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(32)]
        public virtual string SfxRunAfter
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxRunAfter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SfxRunAfter;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxRunAfter", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SfxRunAfter = value;
            }
        }

        /// <summary>
        ///Текстовый файл, который может быть показан SFX после распаковки архива.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(33)]
        public virtual string SfxReadmeFile
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxReadmeFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SfxReadmeFile;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxReadmeFile", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SfxReadmeFile = value;
            }
        }

        /// <summary>
        ///Определяет, рекурсивно ли мы ищем подпапки. Подпапки считаются частью исходной папки. Имена файлов в файловых списках включают папку Path из подпапки, и она называется RelativePath (относительная папка).
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(14)]
        public virtual bool RecurseSubfolders
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RecurseSubfolders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RecurseSubfolders;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RecurseSubfolders", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RecurseSubfolders = value;
            }
        }

        /// <summary>
        ///Определяет, какие отметки времени должны быть сохранены в архиве zip и извлечены. Эти отметки времени состоят из времени создания, время последнего доступа и время записи. По умолчанию только время записи сохранено и восстановлено.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(16)]
        public virtual BrateRix.bzTimestamps Timestamps
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Timestamps", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Timestamps;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Timestamps", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Timestamps = value;
            }
        }

        /// <summary>
        ///Определяет, сохраняются ли дескрипторы безопасности NT.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(17)]
        public virtual bool StoreSecurityDescriptors
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StoreSecurityDescriptors", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.StoreSecurityDescriptors;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("StoreSecurityDescriptors", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.StoreSecurityDescriptors = value;
            }
        }

        /// <summary>
        ///Атрибут Abort устанавливается в True, если операция была отменена. Он автоматически устанавливается на False в начале каждой операции.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(19)]
        public virtual bool Abort
        {
            // The control sets this back to false when each operation starts, so a value set
            // before starting an operation is lost. It has to be set while the operation is
            // running, for example from an event handler.
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Abort", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Abort;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Abort", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Abort = value;
            }
        }

        /// <summary>
        ///Указывает папку, где нужно создать временные файлы. Если оставить пустым, программное обеспечение будет использовать Windows Temp Folder.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(5)]
        public virtual string TempFolder
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TempFolder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.TempFolder;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TempFolder", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.TempFolder = value;
            }
        }

        /// <summary>
        ///Определяет, какой метод шифрования следует использовать.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(10)]
        public virtual BrateRix.bzEncryptionMethod EncryptionMethod
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EncryptionMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EncryptionMethod;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EncryptionMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EncryptionMethod = value;
            }
        }

        /// <summary>
        ///Пароль, который будет использоваться при шифровании.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(12)]
        public virtual string Password
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Password", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Password;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Password", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.Password = value;
            }
        }

        /// <summary>
        ///Устанавливает метод сжатия.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(8)]
        public virtual BrateRix.bzCompressionMethod CompressionMethod
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CompressionMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CompressionMethod;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CompressionMethod", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.CompressionMethod = value;
            }
        }

        /// <summary>
        ///Текущая операция.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(18)]
        public virtual BrateRix.bzOperation CurrentOperation
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("CurrentOperation", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.CurrentOperation;
            }
        }

        /// <summary>
        ///Только для чтения свойство, которое возвращает объект BrateRixFilters, который может быть использован для установки и получения фильтров во время операций Zip.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.ComponentModel.Browsable(false)]
        [System.Runtime.InteropServices.DispIdAttribute(13)]
        public virtual BrateRix.BrateRixFilters Filters
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Filters", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.Filters;
            }
        }

        /// <summary>
        ///Шифрования силы. Если шифрование AES применяется, он может принимать значения 128, 192 и 256.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(11)]
        public virtual int EncryptionStrength
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EncryptionStrength", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.EncryptionStrength;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("EncryptionStrength", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.EncryptionStrength = value;
            }
        }

        /// <summary>
        ///Определяет, если пути должны быть сохранены в архиве. Если значение True, файлы извлекаются с папками, приложенными к их именам и сохраняются в архиве. Если значение False, файлы будут унижены в одну папку (на основе DestinationFolder).
        ///PreservePaths также используется, чтобы указать, что список .FilesToProcess и/или .FilesToExclude содержит пути. Если PreservePaths является, эти списки должны содержать полные имена файлов.
        ///Если это Ложь, только имена файлов должны быть включены в .FilesToProcess/FilesToExclude. В этом случае операции Zip будут искать файлы с этими именами в исходной папке /папках, в то время как операции извлечения будут искать только файлы в SourceFolder.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(15)]
        public virtual bool PreservePaths
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreservePaths", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.PreservePaths;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("PreservePaths", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.PreservePaths = value;
            }
        }

        /// <summary>
        ///Если архив SFX требует, чтобы пользователь был администратором для его разрыва. При установке значения True программное обеспечение сообщит Windows о требовании, чтобы пользователь вошел в систему как администратор, прежде чем SFX сможет его запустить.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(37)]
        public virtual bool SfxRequireAdmin
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxRequireAdmin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SfxRequireAdmin;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxRequireAdmin", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SfxRequireAdmin = value;
            }
        }

        /// <summary>
        ///Имя Выходного файла.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(38)]
        public virtual string OutputFileName
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OutputFileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.OutputFileName;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("OutputFileName", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.OutputFileName = value;
            }
        }

        /// <summary>
        ///Размер файла, который определяет пороги, которые архив будет разделен. Он может принимать специальные суффиксы KB, MB, GB и B. Минимальный размер 64 КБ. Когда установлено на 0, программное обеспечение предотвращает разделение.
        ///Read SplitSizeHigh для установки размеров, превышающих 2 ГБ.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(39)]
        public virtual int SplitSize
        {
            // int caps this at 2^31 − 1 bytes. Larger sizes need SplitSizeHigh.
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SplitSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SplitSize;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SplitSize", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SplitSize = value;
            }
        }

        /// <summary>
        /// Upper 32 bits of the split threshold, paired with SplitSize as the low part. For
        /// example, a 3 GB split is High = 0 and Low = 0xC0000000, which reads as negative through
        /// the int SplitSize.
        /// </summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(40)]
        public virtual int SplitSizeHigh
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SplitSizeHigh", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SplitSizeHigh;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SplitSizeHigh", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SplitSizeHigh = value;
            }
        }

        /// <summary>
        ///Если установлено значение True, архив SFX сам будет обновляться, если на основе сконфигурированных настроек (путь, метка времени и другие параметры) и файлы, содержащиеся в архиве, являются более новыми, чем то, что уже установлено на компьютере пользователя.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(41)]
        public virtual bool SfxUpdateStub
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxUpdateStub", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SfxUpdateStub;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxUpdateStub", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SfxUpdateStub = value;
            }
        }

        /// <summary>
        ///Определяет, как программное обеспечение обрабатывает имена файлов Unicode при добавлении файлов в архив. Варианты включают никогда ничего не делать, всегда добавлять Unicode впереди или всегда выполнять Unicode после нормальной записи.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(43)]
        public virtual BrateRix.bzUnicodeMode UnicodeMode
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnicodeMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.UnicodeMode;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("UnicodeMode", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.UnicodeMode = value;
            }
        }

        /// <summary>
        ///Определяет, хранятся ли дескрипторы безопасности NT в архиве zip и извлечены.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(44)]
        public virtual bool RestoreSecurityDescriptors
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RestoreSecurityDescriptors", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.RestoreSecurityDescriptors;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RestoreSecurityDescriptors", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.RestoreSecurityDescriptors = value;
            }
        }

        /// <summary>
        ///Если установлено значение True, программное обеспечение будет обрабатывать в фоновом режиме. Необходимо обработать пользовательский интерфейс биты с помощью функций DoEvents. Если значение False, программное обеспечение отвечает за обработку сообщений, создавая свой собственный цикл GetMessage /DispatchMessage.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(45)]
        public virtual bool BackgroundProcessing
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BackgroundProcessing", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.BackgroundProcessing;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("BackgroundProcessing", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.BackgroundProcessing = value;
            }
        }

        /// <summary>
        ///Укажите уровень GUI, который будет виден пользователям при распаковке файла SFX.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(46)]
        public virtual BrateRix.bzSfxGui SfxGui
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxGui", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SfxGui;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxGui", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SfxGui = value;
            }
        }

        /// <summary>
        ///Пароль, используемый при создании архива SFX.
        ///Это только применимо, когда шифрование используется с получающим SFX пользователю запросом пароля перед распаковкой архива.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(47)]
        public virtual string SfxDefaultPassword
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxDefaultPassword", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SfxDefaultPassword;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxDefaultPassword", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SfxDefaultPassword = value;
            }
        }

        /// <summary>
        ///Если указанный файл существует, SFX может немедленно выйти, может покинуть существующий файл как есть или выполнить резервное копирование/перезапись.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(48)]
        public virtual BrateRix.bzSfxExistingFileBehavior SfxExistingFileBehavior
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxExistingFileBehavior", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.SfxExistingFileBehavior;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SfxExistingFileBehavior", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.SfxExistingFileBehavior = value;
            }
        }

        /// <summary>
        ///Если это является правдой, Zip-файлы, которые были открыты с общим доступом, также будут включены в архив. Обратите внимание, что программное обеспечение попытается получить доступ к заблокированным файлам с параметрами блокировки NT. Хотя это очень эффективный механизм для доступа к файлам, они все равно могут не работать, если файл будет заблокирован, если приложение Windows не проверяет глобальную блокировку NT. В этом случае файлы будут пропущены.
        ///</summary>
        [System.ComponentModel.DesignerSerializationVisibility(
            System.ComponentModel.DesignerSerializationVisibility.Hidden)]
        [System.Runtime.InteropServices.DispIdAttribute(49)]
        public virtual bool ZipOpenedFiles
        {
            get
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZipOpenedFiles", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertyGet);
                }
                return this.ocx.ZipOpenedFiles;
            }
            set
            {
                if ((this.ocx == null))
                {
                    throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("ZipOpenedFiles", System.Windows.Forms.AxHost.ActiveXInvokeKind.PropertySet);
                }
                this.ocx.ZipOpenedFiles = value;
            }
        }

        /// <summary>
        ///Событие инициируется программным обеспечением, когда файл перечисляется при использовании метода List.
        ///</summary>
        public event _IBrateRixEvents_ListingFileEventHandler ListingFile
        {
            // Synchronized locks the whole instance, so adding a handler can block on any other
            // Synchronized member running on the same object.
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.ListingFileEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.ListingFileEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл добавляется в файл архива.
        ///</summary>
        public event _IBrateRixEvents_ZippingFileEventHandler ZippingFile
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.ZippingFileEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.ZippingFileEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл извлекается из файла архива.
        ///</summary>
        public event _IBrateRixEvents_UnzippingFileEventHandler UnzippingFile
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.UnzippingFileEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.UnzippingFileEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл удаляется из файла архива.
        ///</summary>
        public event _IBrateRixEvents_DeletingFileEventHandler DeletingFile
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.DeletingFileEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.DeletingFileEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл протестирован в файле архива.
        ///</summary>
        public event _IBrateRixEvents_TestingFileEventHandler TestingFile
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.TestingFileEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.TestingFileEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда восстановлен файл архива.
        ///</summary>
        public event _IBrateRixEvents_RepairingFileEventHandler RepairingFile
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.RepairingFileEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.RepairingFileEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл пропущен из архива. Обратите внимание, что файл может быть пропущен по ряду причин.
        ///</summary>
        public event _IBrateRixEvents_SkippingFileEventHandler SkippingFile
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.SkippingFileEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.SkippingFileEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл заменяется файлом аналогичного имени в архиве.
        ///</summary>
        public event _IBrateRixEvents_ReplacingFileEventHandler ReplacingFile
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.ReplacingFileEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.ReplacingFileEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда отображается информация о ходе выполнения текущего файла.
        ///</summary>
        public event _IBrateRixEvents_FileProgressEventHandler FileProgress
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.FileProgressEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.FileProgressEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда пользователь вводит неправильный пароль. PromptAction указывает, что программа должна сделать.
        ///</summary>
        public event _IBrateRixEvents_IncorrectPasswordEventHandler IncorrectPassword
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.IncorrectPasswordEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.IncorrectPasswordEvent -= value;
            }
        }

        /// <summary>
        ///Событие инициируется программным обеспечением, когда обнаруживается запись в архив, который имеет недопустимые атрибуты, отсутствующие данные или некорректные размеры.
        ///ZipItem предоставляет имя файла записи, если одно существует. Код WarningType указывает на существо ошибки и Действие указывает, как программное обеспечение будет реагировать.
        ///</summary>
        public event _IBrateRixEvents_WarningEventHandler Warning
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.WarningEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.WarningEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл добавлен из архива памяти.
        ///</summary>
        public event _IBrateRixEvents_RetrievingMemoryFileEventHandler RetrievingMemoryFile
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.RetrievingMemoryFileEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.RetrievingMemoryFileEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл добавлен из объекта Buffer, который также был инициирован событием.
        ///Включение функции BufferName позволяет пользователям идентифицировать отправленный буфер.
        ///</summary>
        public event _IBrateRixEvents_RetrievingBufferEventHandler RetrievingBuffer
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.RetrievingBufferEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.RetrievingBufferEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл был добавлен в архив памяти.
        ///</summary>
        public event _IBrateRixEvents_ReturningBufferEventHandler ReturningBuffer
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.ReturningBufferEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.ReturningBufferEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл был считан из архива.
        ///</summary>
        public event _IBrateRixEvents_ReadingContentsTableEventHandler ReadingContentsTable
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.ReadingContentsTableEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.ReadingContentsTableEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда файл был записан в архив.
        ///</summary>
        public event _IBrateRixEvents_WritingContentsTableEventHandler WritingContentsTable
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.WritingContentsTableEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.WritingContentsTableEvent -= value;
            }
        }

        /// <summary>
        ///Событие инициируется программным обеспечением, когда файл архива был заполнен и нуждается в новой среде.
        ///</summary>
        public event _IBrateRixEvents_ProvideDiskEventHandler ProvideDisk
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.ProvideDiskEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.ProvideDiskEvent -= value;
            }
        }

        /// <summary>
        ///Событие запускается программным обеспечением, когда операция была завершена.
        ///</summary>
        public event _IBrateRixEvents_OperationCompletedEventHandler OperationCompleted
        {
            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            add
            {
                this.OperationCompletedEvent += value;
            }

            [System.Runtime.CompilerServices.MethodImpl(System.Runtime.CompilerServices.MethodImplOptions.Synchronized)]
            remove
            {
                this.OperationCompletedEvent -= value;
            }
        }

        /// <summary>
        ///Метод GetZipContents возвращает объект Zip Items, содержащий все записи, хранящиеся в текущем файле архива. ZipItems включает отдельные записи. Каждый объект ZipItem обладает различными свойствами (размер, атрибуты, имя файла,...).
        ///</summary>
        public virtual BrateRix.bzError GetZipContents(ref object vaZipItems)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetZipContents", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // vaZipItems is passed by reference and filled in by the control. The returned bzError
            // gives the status; a failure does not cause an exception.
            return this.ocx.GetZipContents(ref vaZipItems);
        }

        /// <summary>
        ///Этот метод используется для лицензирования программного обеспечения Welrora. Предоставленный Welrora.
        ///</summary>
        public virtual bool License(string sLicenseKey)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("License", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Returns the control's result for the key as is. This wrapper keeps no licensing
            // state of its own.
            return this.ocx.License(sLicenseKey);
        }

        /// <summary>
        ///Этот метод является полезным способом получить текстовое описание of Encryption Methods (методов шифрования), SFX Behaviors (Поведений SFX), Unicode Filename Modes (режимов имен файлов Unicode),...
        ///Вам просто нужно передать значение, и метод возвращает полезное описание.
        ///</summary>
        public virtual string GetDescription(BrateRix.bzValueType bvtType, int lValue)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetDescription", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // lValue is read according to bvtType. A value that does not belong to that type's
            // enumeration is passed on unchecked.
            return this.ocx.GetDescription(bvtType, lValue);
        }

        /// <summary>
        /// Функция, вызываемая для вызова Диалога О Программе, содержащего информацию о компоненте.
        /// </summary>
        public virtual void AboutBox()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("AboutBox", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx.AboutBox();
        }

        /// <summary>
        ///Этот метод используется для запуска операций сжатия. Если список ввода был инициализирован (через FilesToProcess или FilesToExclude), они будут использованы в качестве ввода.
        ///В противном случае программное обеспечение возьмет данные из ввода (SourceFolder).
        ///</summary>
        public virtual BrateRix.bzError Zip()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Zip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // Failures come back as a bzError value, not as an exception. Callers must check the
            // result. The same applies to the other operation methods.
            return this.ocx.Zip();
        }

        /// <summary>
        ///Этот метод используется для распаковки файла архива. Если список ввода был инициализирован (через FilesToProcess или FilesToExclude), они будут использованы в качестве ввода.
        ///В противном случае программное обеспечение будет использовать данные из ввода (SourceFolder).
        ///</summary>
        public virtual BrateRix.bzError Unzip()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Unzip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Unzip();
        }

        /// <summary>
        ///Этот метод используется для перечисления содержимого файла архива. Если список ввода был инициализирован (через FilesToProcess или FilesToExclude), они будут использованы в качестве ввода.
        ///В противном случае программное обеспечение получит данные из ввода (SourceFolder).
        ///</summary>
        public virtual BrateRix.bzError List()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("List", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.List();
        }

        /// <summary>
        ///Этот метод используется для проверки целостности архива.
        ///Если список ввода был инициализирован (через FilesToProcess или FilesToExclude), они будут использованы в качестве ввода.
        ///В противном случае программное обеспечение будет использовать данные из ввода (SourceFolder).
        ///</summary>
        public virtual BrateRix.bzError TestZip()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TestZip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // This overload leaves the optional argument out. It passes Missing.Value through
            // reflection because a typed call to the one-argument TestZip would need an explicit
            // value, while Missing lets the control apply its own default.
            object[] _baseArguments = new object[] {
                    System.Reflection.Missing.Value};
            // GetMethod by name alone throws AmbiguousMatchException if IBrateRix ever declares
            // more than one TestZip, so the interface must keep a single method of that name.
            System.Reflection.MethodInfo _baseMethod = typeof(BrateRix.IBrateRix).GetMethod("TestZip");
            // MethodInfo.Invoke wraps any exception from the control in a
            // TargetInvocationException. Callers of this overload therefore see a different
            // exception type than callers of the other methods.
            return ((BrateRix.bzError)(_baseMethod.Invoke(this.ocx, _baseArguments)));
        }

        /// <summary>
        ///Этот метод используется для проверки целостности архива.
        ///Если список ввода был инициализирован (через FilesToProcess или FilesToExclude), они будут использованы в качестве ввода.
        ///В противном случае программное обеспечение будет использовать данные из ввода (SourceFolder).
        ///</summary>
        public virtual BrateRix.bzError TestZip(object bCheckCompressedData)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("TestZip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // bCheckCompressedData is passed through as an object (a COM VARIANT), so the control
            // decides how a non-boolean value is treated.
            return this.ocx.TestZip(bCheckCompressedData);
        }

        /// <summary>
        ///Этот метод используется для удаления файлов из файла архива.
        ///Если список ввода был инициализирован (через FilesToProcess или FilesToExclude), они будут использованы в качестве ввода.
        ///В противном случае программное обеспечение будет использовать данные из ввода (SourceFolder).
        ///</summary>
        public virtual BrateRix.bzError Delete()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Delete", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Delete();
        }

        /// <summary>
        ///Этот метод используется для перемещения файлов между существующим архивом и новым архивом.
        ///Если список ввода был инициализирован (через FilesToProcess или FilesToExclude), они будут использованы в качестве ввода.
        ///В противном случае программное обеспечение будет использовать данные из ввода (SourceFolder).
        ///</summary>
        public virtual BrateRix.bzError Move()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Move", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Move();
        }

        /// <summary>
        ///Этот метод используется для восстановления поврежденного архива. Обратите внимание, что технологии восстановления НЕ будут работать в архивах защищенных паролем.
        ///</summary>
        public virtual BrateRix.bzError RepairZip()
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("RepairZip", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.RepairZip();
        }

        /// <summary>
        ///Этот метод используется для возврата комментария, связанного с файлом архива. Файлы Zip могут быть, но не нужны, чтобы иметь комментарий, присоединенный к нему.
        ///Программное обеспечение будет записывать или считывать комментарий в архивы с или без шифрования.
        ///</summary>
        public virtual BrateRix.bzError GetZipComment(ref string sComment)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("GetZipComment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // sComment is overwritten by the control. Check the returned bzError before using it.
            return this.ocx.GetZipComment(ref sComment);
        }

        /// <summary>
        ///Этот метод используется для установки комментария, связанного с архивом Zip. Файлы Zip могут быть, но не нужны, чтобы иметь комментарий, присоединенный к нему.
        ///Программное обеспечение будет записывать или считывать комментарий в архивы с или без шифрования.
        ///</summary>
        public virtual BrateRix.bzError SetZipComment(string sComment)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("SetZipComment", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.SetZipComment(sComment);
        }

        /// <summary>
        ///Возвращает сообщение интерфейса SFX с указанным индексом.
        ///</summary>
        public virtual string get_SfxMessages(BrateRix.bzSfxMessage bsmIndex)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("get_SfxMessages", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            // get_/set_ pairs stand for an indexed COM property, which C# cannot declare with
            // parameters, so they are exposed as two methods.
            return this.ocx[bsmIndex];
        }

        /// <summary>
        ///Задаёт сообщение интерфейса SFX с указанным индексом.
        ///</summary>
        public virtual void set_SfxMessages(BrateRix.bzSfxMessage bsmIndex, string pVal)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("set_SfxMessages", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            this.ocx[bsmIndex] = pVal;
        }

        /// <summary>
        ///Этот метод можно использовать для преобразования самораспаковывающихся архивов в обычные архивы Zip, и наоборот.
        ///</summary>
        public virtual BrateRix.bzError Convert(BrateRix.bzConversionType bctConversion)
        {
            if ((this.ocx == null))
            {
                throw new System.Windows.Forms.AxHost.InvalidActiveXStateException("Convert", System.Windows.Forms.AxHost.ActiveXInvokeKind.MethodInvoke);
            }
            return this.ocx.Convert(bctConversion);
        }

        /// <summary>
        /// Subscribes the event multicaster to the control's _IBrateRixEvents connection point so
        /// that control events reach the RaiseOn* methods. Any exception is swallowed, so if the
        /// connection fails no event is ever relayed and nothing tells the host; the control itself
        /// keeps working.
        /// </summary>
        protected override void CreateSink()
        {
            try
            {
                this.eventMulticaster = new AxBrateRixEventMulticaster(this);
                // The cookie is kept because DetachSink needs it to disconnect. If the constructor
                // throws, cookie stays null.
                this.cookie = new System.Windows.Forms.AxHost.ConnectionPointCookie(this.ocx, this.eventMulticaster, typeof(BrateRix._IBrateRixEvents));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Disconnects the event sink. Any exception is swallowed, including the
        /// NullReferenceException raised when CreateSink never managed to set the cookie.
        /// </summary>
        protected override void DetachSink()
        {
            try
            {
                this.cookie.Disconnect();
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Obtains the control's IBrateRix interface. If the cast fails the exception is swallowed
        /// and ocx stays null, so every property and method of this wrapper then throws
        /// InvalidActiveXStateException.
        /// </summary>
        protected override void AttachInterfaces()
        {
            try
            {
                this.ocx = ((BrateRix.IBrateRix__0104)(this.GetOcx()));
            }
            catch (System.Exception)
            {
            }
        }

        /// <summary>
        /// Copying the delegate to a local before the null check would stop a handler removed on
        /// another thread between the check and the call from causing a NullReferenceException.
        /// This method reads the field twice, so that race is possible here. Events come from the
        /// control's connection point, normally on the UI thread.
        /// </summary>
        internal void RaiseOnListingFile(object sender, _IBrateRixEvents_ListingFileEvent e)
        {
            if ((this.ListingFileEvent != null))
            {
                this.ListingFileEvent(sender, e);
            }
        }

        internal void RaiseOnZippingFile(object sender, _IBrateRixEvents_ZippingFileEvent e)
        {
            if ((this.ZippingFileEvent != null))
            {
                this.ZippingFileEvent(sender, e);
            }
        }

        internal void RaiseOnUnzippingFile(object sender, _IBrateRixEvents_UnzippingFileEvent e)
        {
            if ((this.UnzippingFileEvent != null))
            {
                this.UnzippingFileEvent(sender, e);
            }
        }

        internal void RaiseOnDeletingFile(object sender, _IBrateRixEvents_DeletingFileEvent e)
        {
            if ((this.DeletingFileEvent != null))
            {
                this.DeletingFileEvent(sender, e);
            }
        }

        internal void RaiseOnTestingFile(object sender, _IBrateRixEvents_TestingFileEvent e)
        {
            if ((this.TestingFileEvent != null))
            {
                this.TestingFileEvent(sender, e);
            }
        }

        internal void RaiseOnRepairingFile(object sender, _IBrateRixEvents_RepairingFileEvent e)
        {
            if ((this.RepairingFileEvent != null))
            {
                this.RepairingFileEvent(sender, e);
            }
        }

        internal void RaiseOnSkippingFile(object sender, _IBrateRixEvents_SkippingFileEvent e)
        {
            if ((this.SkippingFileEvent != null))
            {
                this.SkippingFileEvent(sender, e);
            }
        }

        internal void RaiseOnReplacingFile(object sender, _IBrateRixEvents_ReplacingFileEvent e)
        {
            if ((this.ReplacingFileEvent != null))
            {
                this.ReplacingFileEvent(sender, e);
            }
        }

        internal void RaiseOnFileProgress(object sender, _IBrateRixEvents_FileProgressEvent e)
        {
            if ((this.FileProgressEvent != null))
            {
                this.FileProgressEvent(sender, e);
            }
        }

        internal void RaiseOnIncorrectPassword(object sender, _IBrateRixEvents_IncorrectPasswordEvent e)
        {
            if ((this.IncorrectPasswordEvent != null))
            {
                this.IncorrectPasswordEvent(sender, e);
            }
        }

        internal void RaiseOnWarning(object sender, _IBrateRixEvents_WarningEvent e)
        {
            if ((this.WarningEvent != null))
            {
                this.WarningEvent(sender, e);
            }
        }

        internal void RaiseOnRetrievingMemoryFile(object sender, _IBrateRixEvents_RetrievingMemoryFileEvent e)
        {
            if ((this.RetrievingMemoryFileEvent != null))
            {
                this.RetrievingMemoryFileEvent(sender, e);
            }
        }

        internal void RaiseOnRetrievingBuffer(object sender, _IBrateRixEvents_RetrievingBufferEvent e)
        {
            if ((this.RetrievingBufferEvent != null))
            {
                this.RetrievingBufferEvent(sender, e);
            }
        }

        internal void RaiseOnReturningBuffer(object sender, _IBrateRixEvents_ReturningBufferEvent e)
        {
            if ((this.ReturningBufferEvent != null))
            {
                this.ReturningBufferEvent(sender, e);
            }
        }

        internal void RaiseOnReadingContentsTable(object sender, _IBrateRixEvents_ReadingContentsTableEvent e)
        {
            if ((this.ReadingContentsTableEvent != null))
            {
                this.ReadingContentsTableEvent(sender, e);
            }
        }

        internal void RaiseOnWritingContentsTable(object sender, _IBrateRixEvents_WritingContentsTableEvent e)
        {
            if ((this.WritingContentsTableEvent != null))
            {
                this.WritingContentsTableEvent(sender, e);
            }
        }

        internal void RaiseOnProvideDisk(object sender, _IBrateRixEvents_ProvideDiskEvent e)
        {
            if ((this.ProvideDiskEvent != null))
            {
                this.ProvideDiskEvent(sender, e);
            }
        }

        internal void RaiseOnOperationCompleted(object sender, _IBrateRixEvents_OperationCompletedEvent e)
        {
            if ((this.OperationCompletedEvent != null))
            {
                this.OperationCompletedEvent(sender, e);
            }
        }
    }
}
