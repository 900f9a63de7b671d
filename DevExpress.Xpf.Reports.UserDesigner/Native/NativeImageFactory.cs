/*
 * A process-wide singleton that creates NativeImage objects. Once a renderer factory is set, each
 * image receives a new renderer from it. Otherwise the parameterless NativeImage constructor is
 * used.
 */
using System;
using DevExpress.Xpf.Editors;

namespace DevExpress.Xpf.Reports.UserDesigner.Native {
    public class NativeImageFactory {
        public static NativeImageFactory Instance { get; private set; }
        static NativeImageFactory() { Instance = new NativeImageFactory(); }
        Func<INativeRenderer2> factory;
        public void SetNativeRendererFactory(Func<INativeRenderer2> factory) { this.factory = factory; }
        public NativeImage Create() { return factory == null ? new NativeImage() : new NativeImage(factory()); }
    }
}
