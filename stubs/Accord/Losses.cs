// Stand-in for Accord.NET: Accord.Math.Optimization.Losses.ZeroOneLoss (the real library is not served).
using System;

namespace Accord.Math.Optimization.Losses
{
    /// <summary>The share of decisions that differ from the expected class labels.</summary>
    public class ZeroOneLoss
    {
        private readonly int[] expected;

        public ZeroOneLoss(int[] expected)
        {
            if (expected == null) throw new ArgumentNullException(nameof(expected));
            this.expected = expected;
        }

        public double Loss(int[] actual)
        {
            if (actual == null) throw new ArgumentNullException(nameof(actual));
            if (actual.Length != expected.Length)
                throw new ArgumentException("The number of decisions does not match the number of expected labels.", nameof(actual));
            if (expected.Length == 0) return 0;
            int errors = 0;
            for (int i = 0; i < expected.Length; i++)
                if (expected[i] != actual[i]) errors++;
            return errors / (double)expected.Length;
        }
    }
}
