/*
 * A support-agreement window in which the user must tick an agreement before the support command
 * becomes usable. Running the command sets IsUsingSupport. The window watches for that property
 * change and closes itself. While closing, it starts a TeamViewer executable from the
 * application's base directory and waits for it to exit. If the launch fails, it shows an error
 * box. After the window has closed, it brings a running process named TeamViewer to the
 * foreground.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Windows;
using System.Windows.Markup;

using DORVEVIA.Support.ViewModels;
using FenleTra.Mvvm;
using CommunityToolkit.Mvvm.ComponentModel;

using DORVEVIA.Support;

namespace DORVEVIA.Support {
    // Teamviewer support to the user
    public class TeamViewer {
        public TeamViewer() { }
        /// <summary>
        /// The executable is looked up next to the application's base directory. The calling thread
        /// blocks until the started process exits. Returns true when Process.Start gives back a
        /// process object and false when it returns null. Exceptions from Process.Start propagate
        /// to the caller.
        /// </summary>
        public bool Execute() {
            bool boolReturn;
            Process processTeamViewer = System.Diagnostics.Process.Start(
                System.IO.Path.Combine(
                    System.AppDomain.CurrentDomain.BaseDirectory, 
                    "teamviewerqs_ja.exe"
                )
            );
            if (!(object.ReferenceEquals(null, processTeamViewer))) {
                processTeamViewer.WaitForExit();
                boolReturn = true;
            } else {
                boolReturn = false;
            }
            return boolReturn;
        }
        public bool Activate() {
            bool boolReturn;
            // Only the first process with this name is considered. Returns false when there is
            // none or when that first one has already exited.
            Process[] processTeamViewers = System.Diagnostics.Process.GetProcessesByName("TeamViewer");
            if ((processTeamViewers.Length) > 0) {
                Process processTeamViewer = processTeamViewers[0];
                if (!processTeamViewer.HasExited) {
                    Microsoft.VisualBasic.Interaction.AppActivate(processTeamViewer.Id);
                    boolReturn = true;
                } else {
                    boolReturn = false;
                }
            } else {
                boolReturn = false;
            }
            return boolReturn;
        }
    }
}

namespace DORVEVIA.Support.ViewModels {
    public class ViewModelSupportAgreement : SkViewModelBase {
        private bool _isAgreement = false; // Agreement Checked
        private bool _isUsingSupport = false; // Using Support

        // Agreement Checked
        public bool IsAgreement {
            get {
                return _isAgreement;
            }
            set {
                // CanExecute is re-queried only on an actual change, so the support command
                // enables and disables together with the agreement checkbox.
                if (!(_isAgreement == value)) {
                    SetProperty(ref _isAgreement, value, nameof(IsAgreement));
                    UsingSupportCommand.NotifyCanExecuteChanged();
                }
            }
        }
        // Using Remote Support
        public bool IsUsingSupport {
            get {
                return _isUsingSupport;
            }
            // The setter is private, so only ExecuteUsingSupport sets this to true, and nothing
            // here sets it back to false.
            private set {
                SetProperty(ref _isUsingSupport, value, nameof(IsUsingSupport));
            }
        }

        private CommunityToolkit.Mvvm.Input.RelayCommand _UsingSupportCommand; // Using Support
        public CommunityToolkit.Mvvm.Input.RelayCommand UsingSupportCommand {
            get {
                return _UsingSupportCommand;
            }
        }

        public ViewModelSupportAgreement() {
            _isAgreement = false;
            _isUsingSupport = false;

            _UsingSupportCommand = new CommunityToolkit.Mvvm.Input.RelayCommand(
                ExecuteUsingSupport, 
                CanExecuteUsingSupport
            );
        }

        private void ExecuteUsingSupport() {
            IsUsingSupport = true;
        }
        /// <summary>
        /// The command is available only while the agreement is ticked.
        /// </summary>
        private bool CanExecuteUsingSupport() {
            return IsAgreement;
        }

    }
}

namespace DORVEVIA.Support.Views {
    /// <summary>
    /// ViewSupportAgreement.xaml の相互作用ロジック
    /// </summary>
    public partial class ViewSupportAgreement : Window {
        private TeamViewer _teamViewer = null;
        private bool _isError = false;

        public ViewSupportAgreement() {
            _teamViewer = null;
            _isError = false;

            InitializeComponent();
        }

        private ViewModels.ViewModelSupportAgreement ViewModel {
            get {
                // This is a hard cast, so DataContext must hold a ViewModelSupportAgreement
                // whenever this property is read, or an InvalidCastException is thrown.
                return (ViewModels.ViewModelSupportAgreement)(this.DataContext);
            }
        }
        private bool IsUsingSupport {
            get {
                return ViewModel.IsUsingSupport;
            }
        }
        public bool IsError {
            get {
                return _isError;
            }
            private set {
                _isError = value;
            }
        }

        /// <summary>
        /// Subscribing here relies on DataContext already being set when the window loads.
        /// </summary>
        private void Window_Loaded(object sender, RoutedEventArgs e) {
            ((ObservableObject)ViewModel).PropertyChanged +=
                new PropertyChangedEventHandler(ViewModel_PropertyChanged);
        }

        private void Window_Closing(object sender, CancelEventArgs e) {
            // The launch happens only when support was chosen. Because Execute waits for the
            // process, the closing window stays in this handler until that process exits.
            if (IsUsingSupport) {
                try {
                    var openTeamViewer = new DORVEVIA.Support.TeamViewer();
                    if (openTeamViewer.Execute()) {
                        _teamViewer = openTeamViewer;
                    } else {
                        IsError = true;
                    }
                }
                catch (Exception) {
                    IsError = true;
                }

                // IsError is never reset, so after one failure it stays true and remains readable
                // by the owner after the window has closed.
                if (IsError) {
                    var result = MessageBox.Show(
                        "TeamViewerを起動できませんでした。", "リモートサポート",
                        MessageBoxButton.OK, MessageBoxImage.Hand
                    );
                }
            }
        }

        private void Window_Closed(object sender, EventArgs e) {
            // _teamViewer is set only when Execute succeeded, so activation is attempted only
            // after a successful launch.
            if (!(object.ReferenceEquals(null, _teamViewer))) {
                _teamViewer.Activate();
            }
        }

        private void ViewModel_PropertyChanged(object sender, PropertyChangedEventArgs e) {
            // This is a case-sensitive name comparison. Closing here triggers Window_Closing,
            // which does the actual launch.
            if (string.Compare(e.PropertyName, "IsUsingSupport", false) == 0) {
                if (ViewModel.IsUsingSupport) {
                    Close();
                }
            }
        }
    }
}
