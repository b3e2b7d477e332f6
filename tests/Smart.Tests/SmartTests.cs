/*
 * xUnit tests that pin down how the engine's helpers behave: token splitting and cursor search,
 * string and byte helpers, raw struct serialization, unmanaged memory copies, automatic naming,
 * the landscape setup's XML round trip, the exception publisher's report, resource lookup by name,
 * and the triangle and edge types. Each test builds its own inputs, except DefaultPublisherTests,
 * which appends to the shared Log.txt in the working directory and reads back only what its own
 * Publish call added.
 */
using System;
using System.Collections.Specialized;
using System.IO;
using System.Runtime.InteropServices;
using System.Text;
using Smart.Core;
using Smart.Exception;
using Smart.Helper;
using Smart.Math;
using Smart.Resources;
using Smart.Terrain;
using Xunit;

namespace Smart.Tests
{
    public class TokensTests
    {
        [Fact]
        public void SplitsCleansAndAdvancesToMatchingTokens()
        {
            // Space and newline both split, so the raw tokens are newmtl, an empty token, red, Kd,
            // 1, 0, 0; after cleaning, red sits at index 1 and Kd at index 2.
            var t = new Tokens("newmtl  red\nKd 1 0 0", ' ', '\n');
            t.CleanTokens(); // drops the empty token between the two spaces
            Assert.Equal("newmtl", t.CurrentToken);
            Assert.Equal("red", t.NextToken);
            Assert.True(t.Advance("red")); // already there: the cursor stays
            Assert.Equal(1, t.Cursor);
            Assert.True(t.Advance("Kd"));
            Assert.Equal(2, t.Cursor);
            // Advance starts at Kd (index 2), where "1" at index 3 comes before the first "0" at
            // index 4, so the cursor stops on "1".
            Assert.True(t.Advance("0", "1")); // first of several candidates
            Assert.Equal("1", t.CurrentToken);
        }

        [Fact]
        public void StreamInputTurnsCrLfIntoNewLines()
        {
            // Only '\n' separates tokens, so the expected tokens carrying no '\r' show the CR-LF
            // pairs were turned into plain newlines, and the trailing newline leaves an empty
            // third token.
            var t = new Tokens(new MemoryStream(Encoding.UTF8.GetBytes("a\r\nb\r\n")), '\n');
            Assert.Equal(new[] { "a", "b", "" }, new[] { t[0], t[1], t[2] });
        }

        [Fact]
        public void MissingTokenRunsToTheEnd()
        {
            // With two tokens, a failed search leaves the cursor at 2, one past the end, where the
            // indexer and NextToken give null but CurrentToken throws.
            var t = new Tokens("a b", ' ');
            Assert.False(t.Advance("z"));
            Assert.Equal(2, t.Cursor);
            Assert.Null(t.NextToken);
            Assert.Null(t[2]);
            Assert.Throws<IndexOutOfRangeException>(() => t.CurrentToken);
            Assert.False(t.Advance("a")); // a second search past the end fails, not throws
            Assert.False(t.Advance("a", "b"));
        }
    }

    public class StringHelperTests
    {
        /// <summary>
        /// Expected strings are built with the platform newline so they match the line endings
        /// RemoveLine works with.
        /// </summary>
        static readonly string NL = Environment.NewLine;

        [Fact]
        public void RemoveLineDropsTheFirstMatchingLine()
        {
            string text = "one" + NL + "two" + NL + "three";
            Assert.Equal("one" + NL + "three", StringHelper.RemoveLine(text, "two"));
            // Removing the last line keeps the newline that ended "two", so the result still ends
            // with NL.
            Assert.Equal("one" + NL + "two" + NL, StringHelper.RemoveLine(text, "three"));
            // No matching line returns the very same string instance, not a copy.
            Assert.Same(text, StringHelper.RemoveLine(text, "four"));
        }

        [Fact]
        public void ConvertStopsAtTheFirstZeroByte()
        {
            Assert.Equal("abc", StringHelper.Convert(new byte[] { 97, 98, 99, 0, 100 }));
            Assert.Equal("ab", StringHelper.Convert(new byte[] { 97, 98 }));
        }

        [Fact]
        public void ToStreamReadsBackFromTheStart()
        {
            // The stream must come back positioned at its start, or ReadToEnd would return an
            // empty string.
            using (var reader = new StreamReader(StringHelper.ToStream("x y")))
                Assert.Equal("x y", reader.ReadToEnd());
        }
    }

    public class RawSerializerTests
    {
        [StructLayout(LayoutKind.Sequential, Pack = 1)]
        public struct Vertex { public int Id; public float X; public short Flags; }

        static readonly Vertex[] Items = { new Vertex { Id = 1, X = 2f }, new Vertex { Id = 3, Flags = -4 } };

        [Fact]
        public void StructRoundTrip()
        {
            var stream = new MemoryStream();
            RawSerializer.Serialize(stream, Items[1]);
            Assert.Equal(10, stream.Length);
            // The stream overload and the byte-array overload must produce identical bytes for the
            // same struct.
            Assert.Equal(stream.ToArray(), RawSerializer.Serialize(Items[1]));
            // Rewinds to the start, because writing left the position at the end of the stream.
            stream.Position = 0;
            Assert.Equal(Items[1], (Vertex)RawSerializer.Deserialize(stream, typeof(Vertex)));
        }

        [Fact]
        public void ArrayReadsBackFromStructsWrittenInTurn()
        {
            var stream = new MemoryStream();
            foreach (Vertex v in Items) RawSerializer.Serialize(stream, v);
            byte[] bytes = stream.ToArray();
            // Two Vertex structs take 20 bytes; each reader gets its own fresh stream so both
            // begin at offset 0.
            Assert.Equal(Items, RawSerializer.DeserializeArray(new MemoryStream(bytes), typeof(Vertex), 2));
            Assert.Equal(Items, RawSerializer.DeserializeSimpleArray(new MemoryStream(bytes), typeof(Vertex), 2));
        }

        [Fact]
        public void SerializeArrayWritesStructsInTurn()
        {
            var stream = new MemoryStream();
            RawSerializer.SerializeArray(stream, Items);
            Assert.Equal(RawSerializer.SerializeArray(Items), stream.ToArray());
            stream.Position = 0;
            Assert.Equal(Items, RawSerializer.DeserializeArray(stream, typeof(Vertex), 2));
        }
    }

    public class MemoryTests
    {
        [Fact]
        public void CopyMovesBytesBetweenOffsets()
        {
            byte[] src = { 1, 2, 3, 4, 5 }, dest = new byte[6];
            // Pinning keeps both arrays fixed in memory while Memory.Copy writes through raw
            // addresses; the finally block releases the handles even if an assertion fails.
            GCHandle s = GCHandle.Alloc(src, GCHandleType.Pinned), d = GCHandle.Alloc(dest, GCHandleType.Pinned);
            try
            {
                // Source offset 1, destination offset 2 and count 3 copy 2, 3, 4 into dest[2..4].
                Memory.Copy(s.AddrOfPinnedObject(), d.AddrOfPinnedObject(), 1, 2, 3);
                Assert.Equal(new byte[] { 0, 0, 2, 3, 4, 0 }, dest);
                // The three-argument form copies 2 bytes from the start of each buffer,
                // overwriting dest[0] and dest[1] with 1 and 2.
                Memory.Copy(s.AddrOfPinnedObject(), d.AddrOfPinnedObject(), 2);
                Assert.Equal(new byte[] { 1, 2, 2, 3, 4, 0 }, dest);
            }
            finally { s.Free(); d.Free(); }
        }
    }

    public class NamingObjectTests
    {
        [Fact]
        public void UnnamedObjectsGetFreshNumberedNames()
        {
            // The parameterless and the null-name constructors both produce UnnamedObject plus a
            // counter, and the second name is expected to carry the next number.
            string first = new NamingObject().Name, second = new NamingObject(null).Name;
            Assert.StartsWith("UnnamedObject", first);
            int n = int.Parse(first.Substring("UnnamedObject".Length));
            Assert.Equal("UnnamedObject" + (n + 1), second);
        }

        [Fact]
        public void EmptyNameMeansOrphanAndGivenNamesAreKept()
        {
            // An empty string yields "Orphan", unlike null, which gets a numbered name.
            Assert.Equal("Orphan", new NamingObject("").Name);
            Assert.Equal("Camera", new NamingObject("Camera").Name);
        }
    }

    public class LandScapeSetupTests
    {
        [Fact]
        public void TypedRowsSurviveWriteXmlAndReadXml()
        {
            var setup = new LandScapeSetup();
            // Arguments map to columns in order: height map, world texture, detail texture, then
            // the float scales, then the integer sizes, with 0.5 as ScaleY and 64 as TileSize.
            setup.Terrain.AddTerrainRow("height.raw", "world.dds", "detail.dds", 2f, 0.5f, 3f, 8, 64);
            setup.Sky.AddSkyRow(500f, "t.dds", "l.dds", "f.dds", "r.dds", "ba.dds", "bo.dds", "Day");
            var xml = new StringWriter();
            setup.WriteXml(xml);

            var back = new LandScapeSetup();
            // A fresh instance reads the XML so the assertions prove the typed rows came from the
            // text, not from leftover state.
            back.ReadXml(new StringReader(xml.ToString()));
            LandScapeSetup.TerrainRow terrain = back.Terrain[0];
            Assert.Equal(1, back.Terrain.Count);
            Assert.Equal("height.raw", terrain.HeightMap);
            Assert.Equal("detail.dds", terrain.DetailTexture);
            Assert.Equal(0.5f, terrain.ScaleY);
            Assert.Equal(64, terrain.TileSize);
            Assert.Equal(500f, back.Sky[0].Distance);
            Assert.Equal("Day", back.Sky[0].Name);
            Assert.Equal("bo.dds", back.Sky[0].Bottom);
        }
    }

    public class DefaultPublisherTests
    {
        // The publisher keeps Log.txt open, so read what was appended with shared access.
        static string Publish(System.Exception exception, NameValueCollection info)
        {
            // Records the log length first so only this call's output is read; a missing file
            // counts as length 0.
            long before = File.Exists("Log.txt") ? new FileInfo("Log.txt").Length : 0;
            new DefaultPublisher().Publish(exception, info);
            using (var file = new FileStream("Log.txt", FileMode.Open, FileAccess.Read, FileShare.ReadWrite))
            {
                file.Position = before;
                return new StreamReader(file, Encoding.UTF8).ReadToEnd();
            }
        }

        [Fact]
        public void WritesOneReportWithAllExceptionsToLogTxt()
        {
            // The inner exception carries its own additional information, which the report must
            // list under its own numbered section.
            var notFound = new ObjectNotFound("Sky");
            notFound.AdditionalInformation.Add("Loader", "OBJ");
            var report = Publish(new InvalidOperationException("load failed", notFound),
                new NameValueCollection { { "Scene", "Valley" } });

            // One call must produce a single General Information header, with the outer exception
            // numbered 1 and the inner one numbered 2.
            Assert.Single(System.Text.RegularExpressions.Regex.Matches(report, "General Information"));
            Assert.Contains("Scene: Valley", report);
            Assert.Contains("1) Exception Information", report);
            Assert.Contains("Exception Type: System.InvalidOperationException", report);
            Assert.Contains("2) Exception Information", report);
            Assert.Contains("Exception Type: Smart.Exception.ObjectNotFound", report);
            Assert.Contains("Message: " + notFound.Message, report);
            Assert.Contains("AdditionalInformation:" + Environment.NewLine + "Loader: OBJ", report);

            // Publishing with no exception and no extra information still writes a report with
            // this notice instead of failing.
            Assert.Contains("No Exception object has been provided.", Publish(null, null));
        }
    }

    public class ResourceManagerTests
    {
        [Fact]
        public void FindsAddedNamesUntilClearAll()
        {
            // Resources are keyed by name; an unknown name gives null from GetByName and false
            // from IsContain, and after ClearAll every name is unknown again.
            var manager = new ResourceManager();
            var grass = new object();
            manager.Add("grass.dds", grass);
            manager.Add("sky.dds", "sky");
            Assert.Same(grass, manager.GetByName("grass.dds"));
            Assert.True(manager.IsContain("sky.dds"));
            Assert.Null(manager.GetByName("rock.dds"));
            Assert.False(manager.IsContain("rock.dds"));
            manager.ClearAll();
            Assert.Null(manager.GetByName("grass.dds"));
            Assert.False(manager.IsContain("sky.dds"));
        }
    }

    public class TriangleAndEdgeTests
    {
        [Fact]
        public void TriangleIndexerCoversZeroToTwo()
        {
            var triangle = new Triangle();
            // Indices 0, 1 and 2 map to A, B and C; index 3 throws on both read and write.
            for (int i = 0; i < 3; i++)
                triangle[i] = (ushort)(10 + i);
            Assert.Equal(new ushort[] { 10, 11, 12 }, new[] { triangle.A, triangle.B, triangle.C });
            Assert.Equal(12, triangle[2]);
            Assert.Throws<IndexOutOfRangeException>(() => triangle[3]);
            Assert.Throws<IndexOutOfRangeException>(() => triangle[3] = 1);
        }

        [Fact]
        public void ReversedEdgeIsAnotherEdgeWithTheSameHash()
        {
            // The last two constructor values do not affect Equals, but vertex order does: the
            // reversed edge is unequal and not the same, yet it shares the hash code, so direction
            // is ignored by hashing alone.
            var edge = new Edge(1, 2, 0, 0);
            var reversed = new Edge(2, 1, 0, 0);
            Assert.True(edge.Equals(new Edge(1, 2, 5, 6)));
            Assert.False(edge.Equals(reversed));
            Assert.False(Edge.IsSame(edge, reversed));
            Assert.Equal(edge.GetHashCode(), reversed.GetHashCode());
        }
    }
}
