using CommunityToolkit.Mvvm.ComponentModel;

namespace FenleTra.Mvvm {
    /// <summary>
    /// Base of the view models: property change notification through the MVVM toolkit's
    /// ObservableObject (SetProperty raises PropertyChanged when the value changes).
    /// </summary>
    public abstract class SkViewModelBase : ObservableObject {
    }
}
