// Stand-in for DevExpress.Mvvm: BindableBase, ViewModelBase, ISupportParentViewModel, IServiceContainer
// (the real library is not served). Only the members the suite calls.
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Runtime.CompilerServices;

namespace DevExpress.Mvvm
{
    /// <summary>INotifyPropertyChanged base: SetProperty stores a changed value and raises PropertyChanged.</summary>
    public abstract class BindableBase : INotifyPropertyChanged
    {
        public event PropertyChangedEventHandler PropertyChanged;

        protected void RaisePropertyChanged(string propertyName)
        {
            PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(propertyName));
        }

        protected void RaisePropertiesChanged(params string[] propertyNames)
        {
            foreach (string propertyName in propertyNames)
                RaisePropertyChanged(propertyName);
        }

        /// <summary>False (and nothing raised) when the value equals the stored one; the name defaults to the caller's.</summary>
        protected bool SetProperty<T>(ref T storage, T value, [CallerMemberName] string propertyName = null)
        {
            return SetProperty(ref storage, value, propertyName, null);
        }

        /// <summary>Stores the value, raises PropertyChanged, then runs changedCallback; False when unchanged.</summary>
        protected bool SetProperty<T>(ref T storage, T value, string propertyName, Action changedCallback)
        {
            if (EqualityComparer<T>.Default.Equals(storage, value)) return false;
            storage = value;
            RaisePropertyChanged(propertyName);
            changedCallback?.Invoke();
            return true;
        }
    }

    public interface ISupportParentViewModel
    {
        object ParentViewModel { get; set; }
    }

    public interface IServiceContainer
    {
        T GetService<T>() where T : class;
    }

    /// <summary>View model base with a parent view model and a service container.</summary>
    public abstract class ViewModelBase : BindableBase, ISupportParentViewModel
    {
        private object parentViewModel;
        private IServiceContainer serviceContainer;

        object ISupportParentViewModel.ParentViewModel
        {
            get { return parentViewModel; }
            set { parentViewModel = value; }
        }

        /// <summary>The view model's services; a service it lacks is looked up in the parent view model's container.</summary>
        protected IServiceContainer ServiceContainer
        {
            get { return serviceContainer ?? (serviceContainer = new ParentServiceContainer(this)); }
        }

        private sealed class ParentServiceContainer : IServiceContainer
        {
            private readonly ViewModelBase owner;

            public ParentServiceContainer(ViewModelBase owner)
            {
                this.owner = owner;
            }

            public T GetService<T>() where T : class
            {
                return (owner.parentViewModel as ViewModelBase)?.ServiceContainer.GetService<T>();
            }
        }
    }
}
