/*
 * Thrown by the facade when required arguments or a table schema lookup fail.
 */
using System;

namespace DotNetFacade {
    public class PlatformArgumentException : Exception {
        public PlatformArgumentException(string message) : base(message) {}
    }
}
